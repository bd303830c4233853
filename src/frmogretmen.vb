Imports System.Data.OleDb
''' <summary>
''' Teachers: their data, weekly programme (period p of day d is tblogretmen.aln((p-1)*7+d)),
''' the lessons they gave and the payments made to them.
''' </summary>
Public Class frmogretmen
    ''' <summary>
    ''' One connection is shared by every method, and each method opens it and closes it again
    ''' before returning, so the methods run one after another and none may be called while another
    ''' holds it open.
    ''' </summary>
    Dim conn As New OleDbConnection
    ''' <summary>
    ''' The reader is shared too; each query replaces it and closes it before conn is closed.
    ''' </summary>
    Dim dr As OleDbDataReader

    Private Sub frmogretmen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        ' The order matters: saatler first creates the 15 programme rows that temizle then
        ' empties, and ogretmenlistele fills the teacher list and the branch choices.
        saatler()
        ogretmenlistele()
        temizle()
    End Sub

    ''' <summary>
    ''' The programme's 15 rows, headed by the period times of tblayar.
    ''' </summary>
    Public Sub saatler()
        ' Rows are added only while the grid is empty, so a second call keeps 15 rows and only
        ' rewrites their headers.
        If DataGridView1.RowCount = 0 Then DataGridView1.Rows.Add(15)
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select*from tblayar"
        dr = kmt.ExecuteReader
        ' Only the first tblayar row is read; its fields aln1 to aln15 give the period headers,
        ' and & "" turns a Null field into an empty header.
        dr.Read()
        For p = 1 To 15
            DataGridView1.Rows(p - 1).HeaderCell.Value = dr.Item("aln" & p) & ""
        Next
        dr.Close()
        conn.Close()
    End Sub

    Public Sub ogretmenlistele()
        ' Both lists are rebuilt from scratch, so calling this after a save shows the new or
        ' changed teacher exactly once.
        DataGridView2.Rows.Clear()
        cmbbransi.Items.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select alnogretmenid,alnadi,alnsoyadi,alntel,alnbransi from tblogretmen"
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            ' Column 0 keeps the id, which DataGridView2_CellClick reads back to load the teacher.
            DataGridView2.Rows.Add(dr.Item("alnogretmenid"), dr.Item("alnadi") & " " & dr.Item("alnsoyadi"), dr.Item("alnbransi"))
            ' Each branch is added once, so the combo offers the distinct branches already in use.
            If Not cmbbransi.Items.Contains(dr.Item("alnbransi")) Then cmbbransi.Items.Add(dr.Item("alnbransi"))
        Loop
        dr.Close()
        conn.Close()
    End Sub

    Public Sub temizle()
        ' An empty id makes the next save an insert rather than an update, and it also disables
        ' payments through lblogretmenid_TextChanged.
        lblogretmenid.Text = ""
        txtadi.Text = ""
        txtsoyadi.Text = ""
        txttelefonu.Text = ""
        cmbbransi.Text = ""
        ' Emptying each cell raises CellValueChanged, which turns the cell white again.
        For Each satir As DataGridViewRow In DataGridView1.Rows
            For Each hucre As DataGridViewCell In satir.Cells
                hucre.Value = ""
            Next
        Next
        DataGridView3.Rows.Clear()
        DataGridView4.Rows.Clear()
        txttoplam.Text = ""
        txtodenen.Text = ""
        txtkalan.Text = ""
        txtodemetutari.Text = ""
        ' Clearing the fields above raises bilgi_TextChanged and enables saving, so saving is
        ' disabled again as the last step.
        btnkaydet.Enabled = False
        txtadi.Select()
    End Sub

    Public Sub bilgigetir()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        ' Reads the teacher whose id is in lblogretmenid, so the caller must set that id first.
        kmt.CommandText = "select*from tblogretmen where alnogretmenid=?"
        kmt.Parameters.AddWithValue("?", lblogretmenid.Text)
        dr = kmt.ExecuteReader
        dr.Read()
        txtadi.Text = dr.Item("alnadi")
        txtsoyadi.Text = dr.Item("alnsoyadi")
        txttelefonu.Text = dr.Item("alntel") & ""
        cmbbransi.Text = dr.Item("alnbransi")
        ' Fills the 15 by 7 grid from the 105 programme fields; for example, period 3 on day 2
        ' comes from aln((3-1)*7+2) = aln16.
        For p = 1 To 15
            For d = 1 To 7
                DataGridView1.Rows(p - 1).Cells(d - 1).Value = dr.Item("aln" & ((p - 1) * 7 + d)) & ""
            Next
        Next
        dr.Close()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Cells that hold a student or a note are coloured; empty ones stay white.
    ''' </summary>
    Public Sub boya()
        ' Recolours all 105 programme cells through hucreboya after a teacher's programme is
        ' loaded.
        For Each satir As DataGridViewRow In DataGridView1.Rows
            For Each hucre As DataGridViewCell In satir.Cells
                hucreboya(hucre)
            Next
        Next
    End Sub

    Private Sub hucreboya(ByVal hucre As DataGridViewCell)
        ' Concatenating with "" makes both Nothing and a Null value count as empty.
        If hucre.Value & "" = "" Then
            hucre.Style.BackColor = Color.White
        Else
            hucre.Style.BackColor = Color.LightGreen
        End If
    End Sub

    Public Sub verilendersler()
        DataGridView3.Rows.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        ' datevalue turns alntarih into a date so the lessons are ordered by calendar date, with
        ' the id settling the order within a day.
        kmt.CommandText = "select*from tblalinandersler where alnogretmenid=? order by datevalue(alntarih),alnalinandersid"
        kmt.Parameters.AddWithValue("?", lblogretmenid.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            ' Hours and amounts are shown as text with their units appended, so these cells are
            ' not numeric.
            DataGridView3.Rows.Add(dr.Item("alnalinandersid"), dr.Item("alntarih"), dr.Item("alnogrenci"), dr.Item("alnders"), dr.Item("alnsaat") & " SAAT", dr.Item("alnogretmene") & " TL")
        Loop
        dr.Close()
        conn.Close()
    End Sub

    Public Sub hesapla()
        Dim hakedis As Double = 0
        Dim odenen As Double = 0
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        ' The teacher's earnings are the sum of alnogretmene over every lesson row recorded for
        ' them.
        kmt.CommandText = "select sum(alnogretmene) as toplam from tblalinandersler where alnogretmenid=?"
        kmt.Parameters.AddWithValue("?", lblogretmenid.Text)
        dr = kmt.ExecuteReader
        dr.Read()
        ' SUM over no rows is Null, which counts as 0.
        Try
            hakedis = dr.Item("toplam")
        Catch
            hakedis = 0
        End Try
        dr.Close()
        ' The command keeps its teacher-id parameter, so this second query filters on the same
        ' teacher without adding the parameter again.
        kmt.CommandText = "select sum(alntutar) as alinan from tblogretmenodeme where alnogretmenid=?"
        dr = kmt.ExecuteReader
        dr.Read()
        Try
            odenen = dr.Item("alinan")
        Catch
            odenen = 0
        End Try
        dr.Close()
        conn.Close()
        txttoplam.Text = hakedis & " TL"
        txtodenen.Text = odenen & " TL"
        ' The balance is earnings minus payments; for 1500 earned and 600 paid it shows 900 TL,
        ' and it goes negative when more has been paid than earned.
        txtkalan.Text = hakedis - odenen & " TL"
    End Sub

    Public Sub odemelistele()
        DataGridView4.Rows.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        ' Payments are ordered the same way as the lessons: by calendar date, then by id.
        kmt.CommandText = "select*from tblogretmenodeme where alnogretmenid=? order by datevalue(alntarih),alnodemeid"
        kmt.Parameters.AddWithValue("?", lblogretmenid.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            DataGridView4.Rows.Add(dr.Item("alnodemeid"), dr.Item("alntarih"), dr.Item("alntutar") & " TL")
        Loop
        dr.Close()
        conn.Close()
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' A click on the header row has index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' The id is set first because every loader after it filters on lblogretmenid.
        lblogretmenid.Text = DataGridView2.Rows(e.RowIndex).Cells(0).Value.ToString
        bilgigetir()
        boya()
        verilendersler()
        hesapla()
        odemelistele()
        ' The loaders rewrite the text fields and so enable saving; it is turned off again because
        ' nothing has been edited yet.
        btnkaydet.Enabled = False
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        temizle()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        If txtadi.Text = "" Or txtsoyadi.Text = "" Or cmbbransi.Text = "" Then
            MsgBox("ADI, SOYADI ve BRANŞI alanları boş bırakılamaz.", vbCritical, "HATA!")
            Exit Sub
        End If
        ' The 105 programme cells: their columns, their "?" marks and their "column=?" pairs.
        Dim sutunlar As String = "", degerler As String = "", atamalar As String = ""
        ' Builds the 105-column pieces; for i = 2, sutunlar gains ",aln2", degerler gains ",?" and
        ' atamalar gains ",aln2=?".
        For i = 1 To 105
            sutunlar = sutunlar & ",aln" & i
            degerler = degerler & ",?"
            atamalar = atamalar & ",aln" & i & "=?"
        Next
        Dim komut As New OleDbCommand
        komut.Connection = conn
        ' An empty id means a new teacher, so the row is inserted; otherwise the teacher on screen
        ' is updated.
        If lblogretmenid.Text = "" Then
            komut.CommandText = "insert into tblogretmen (alnadi,alnsoyadi,alntel,alnbransi" & sutunlar & ") values (?,?,?,?" & degerler & ")"
        Else
            komut.CommandText = "update tblogretmen set alnadi=?,alnsoyadi=?,alntel=?,alnbransi=?" & atamalar & " where alnogretmenid=?"
        End If
        ' OleDb binds parameters by position, not by name, so they are added in the order of the
        ' "?" marks: the four fields, then the 105 cells, then the id for an update.
        komut.Parameters.AddWithValue("@alnadi", txtadi.Text)
        komut.Parameters.AddWithValue("@alnsoyadi", txtsoyadi.Text)
        komut.Parameters.AddWithValue("@alntel", txttelefonu.Text)
        komut.Parameters.AddWithValue("@alnbransi", cmbbransi.Text)
        For p = 1 To 15
            For d = 1 To 7
                ' Cell (p, d) is written to aln((p-1)*7+d), the same mapping bilgigetir reads
                ' with, and an empty cell is saved as "".
                komut.Parameters.AddWithValue("@aln" & ((p - 1) * 7 + d), DataGridView1.Rows(p - 1).Cells(d - 1).Value & "")
            Next
        Next
        If lblogretmenid.Text <> "" Then komut.Parameters.AddWithValue("@alnogretmenid", lblogretmenid.Text)
        conn.Open()
        komut.ExecuteNonQuery()
        If lblogretmenid.Text = "" Then
            komut.Parameters.Clear()
            ' After an insert, the highest id is read as the new teacher's id; setting
            ' lblogretmenid makes later saves update this row and enables payments.
            komut.CommandText = "select max(alnogretmenid) as yeni from tblogretmen"
            dr = komut.ExecuteReader
            dr.Read()
            lblogretmenid.Text = dr.Item("yeni")
            dr.Close()
        End If
        conn.Close()
        ' The list is reloaded so that a new teacher or a new branch shows at once, and then
        ' Form1.anahesap is called.
        ogretmenlistele()
        btnkaydet.Enabled = False
        Form1.anahesap()
    End Sub

    Private Sub btnodeme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnodeme.Click
        ' An empty amount stops here and puts the focus back on the amount box.
        If Trim(txtodemetutari.Text) = "" Then MsgBox("Lütfen ödeme tutarını giriniz.", vbCritical, "HATA!") : txtodemetutari.Select() : Exit Sub
        Dim komut As New OleDbCommand
        komut.Connection = conn
        conn.Open()
        komut.CommandText = "insert into tblogretmenodeme (alntarih,alnogretmenid,alnogretmen,alnbransi,alntutar) values (?,?,?,?,?)"
        ' The date is written as the picker's text.
        komut.Parameters.AddWithValue("@alntarih", DateTimePicker1.Text)
        komut.Parameters.AddWithValue("@alnogretmenid", lblogretmenid.Text)
        komut.Parameters.AddWithValue("@alnogretmen", txtadi.Text & " " & txtsoyadi.Text)
        komut.Parameters.AddWithValue("@alnbransi", cmbbransi.Text)
        komut.Parameters.AddWithValue("@alntutar", txtodemetutari.Text)
        komut.ExecuteNonQuery()
        komut.Parameters.Clear()
        ' Every payment to a teacher is also a 'ÇIKIŞ' line of the cash book.
        komut.CommandText = "insert into tblkasa (alntarih,alnislemtipi,alntutar,alnaciklama) values (?,'ÇIKIŞ',?,?)"
        ' The cash-book row gets the same date and amount as the payment row, with the teacher's
        ' name in the description.
        komut.Parameters.AddWithValue("@alntarih", DateTimePicker1.Text)
        komut.Parameters.AddWithValue("@alntutar", txtodemetutari.Text)
        komut.Parameters.AddWithValue("@alnaciklama", "Öğretmen Ödeme (" & txtadi.Text & " " & txtsoyadi.Text & ")")
        komut.ExecuteNonQuery()
        conn.Close()
        ' The list and the totals are reloaded so the new payment shows in txtodenen and txtkalan.
        odemelistele()
        hesapla()
        txtodemetutari.Text = ""
        Form1.anahesap()
    End Sub

    Private Sub lblogretmenid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblogretmenid.TextChanged
        ' Payments need a saved teacher.
        btnodeme.Enabled = lblogretmenid.Text <> ""
    End Sub

    Private Sub ad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadi.KeyPress, txtsoyadi.KeyPress
        ' Typed as upper case in the current culture (Turkish "i" becomes "İ"), as in frmogrenci.
        If Char.IsLower(e.KeyChar) Then
            ' Writing the upper-case letter into the selection puts it at the caret, and Handled
            ' drops the original key.
            CType(sender, TextBox).SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    Private Sub txttelefonu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttelefonu.KeyPress
        ' Digits and backspace only.
        If Asc(e.KeyChar) <> Keys.Back And Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub txtodemetutari_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtodemetutari.KeyPress
        ' Digits, backspace and the decimal comma (44) only.
        If Asc(e.KeyChar) <> Keys.Back And Asc(e.KeyChar) <> 44 And Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub bilgi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtadi.TextChanged, txtsoyadi.TextChanged, txttelefonu.TextChanged, cmbbransi.TextChanged
        ' Any edit enables saving, including edits made while loading or clearing, which is why
        ' those paths disable it again afterwards.
        btnkaydet.Enabled = True
    End Sub

    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' A right click picks the cell that the context menu then fills.
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A cell filled through frmogrenciekleme or frmaciklamaekle takes its colour at once.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then hucreboya(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex))
    End Sub

    Private Sub ÖğrenciEkleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğrenciEkleToolStripMenuItem.Click
        ' The form is shown as a child window inside Form1.
        frmogrenciekleme.MdiParent = Form1
        frmogrenciekleme.Show()
    End Sub

    Private Sub AçıklamaEkleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AçıklamaEkleToolStripMenuItem.Click
        frmaciklamaekle.MdiParent = Form1
        frmaciklamaekle.Show()
    End Sub
End Class
