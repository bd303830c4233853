' Shows one student's record from an Access database through OleDb: personal details, payments,
' planned lessons and taken lessons, plus fee and payment totals. Every query is keyed by the
' student number in lblogrencino, so it must be set before any loader runs. All methods share the
' form's conn and dr fields; each opens conn, reads through dr, then closes both before returning.
' alinacakdersler must run before alinandersler, because the per-teacher summary in alinandersler
' reads DataGridView2. temizle returns the form to an empty new-record state.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class frmogrenci
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the single student row matching lblogrencino into the detail controls; the Finally
    ''' block closes the connection even if a read or assignment throws.
    ''' </summary>
    Public Sub bilgigetir()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        Try
            ' OleDb binds "?" placeholders by position, so the parameter name passed to
            ' AddWithValue is ignored and only the order of additions matters.
            kmt.CommandText = "select*from tblogrenci where alnono=?"
            kmt.Parameters.AddWithValue("?", lblogrencino.Text)
            dr = kmt.ExecuteReader
            dr.Read()
            lblogrencino.Text = dr.Item("alnono")
            txtadi.Text = dr.Item("alnogrenciadi")
            txtsoyadi.Text = dr.Item("alnogrencisoyadi")
            cmbsinifi.Text = dr.Item("alnsinifi")
            txttelefonu.Text = dr.Item("alntel")
            txtvelitelefonu.Text = dr.Item("alnvelitel")
            txtadresi.Text = dr.Item("alnadres")
            txtvelisi.Text = dr.Item("alnvelisi")
            dr.Close()
        Finally
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills DataGridView3 with the lessons taken, each joined to its teacher, then builds a
    ''' per-teacher payout summary against the planned lessons.
    ''' </summary>
    Public Sub alinandersler()
        DataGridView3.Rows.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        ' val() turns the text teacher id into a number so it can match tblogretmen's id, and
        ' datevalue sorts text dates by date, with the lesson id breaking ties.
        kmt.CommandText = "select  alnalinandersid,alntarih,alnders, alnadi,alnsoyadi,alnsaat,alndersucreti,alnogretmene,alnkuruma from tblalinandersler,tblogretmen where val(tblalinandersler.alnogretmenid)=tblogretmen.alnogretmenid and alnogrencino=? order by datevalue(alntarih),alnalinandersid"
        kmt.Parameters.AddWithValue("?", lblogrencino.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            ' Cells hold display text with " SAAT" or " TL" suffixes, so the summary below has to
            ' strip " TL" before it can add amounts.
            DataGridView3.Rows.Add(dr.Item("alnalinandersid"), dr.Item("alntarih"), dr.Item("alnders"), dr.Item("alnadi") & " " & dr.Item("alnsoyadi"), dr.Item("alnsaat") & " SAAT", dr.Item("alndersucreti") & " TL", dr.Item("alnogretmene") & " TL", dr.Item("alnkuruma") & " TL")
        Loop
        dr.Close()
        conn.Close()
        If DataGridView3.RowCount > 0 Then
            ' Clears the default selection on row 0 and scrolls to the last row, so the newest
            ' entry is visible.
            DataGridView3.Rows(0).Selected = False
            DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.RowCount - 1
        End If
        ' If DataGridView2 is empty, the loop does not run and the label ends up as "(KURUM 0
        ' TL)".
        lblistatistik.Text = ""
        Dim kuruma_istenilen_tutar As Double = 0
        For i = 0 To DataGridView2.RowCount - 1
            Dim akur As Double = 0
            For zz = 0 To DataGridView3.RowCount - 1
                ' Lessons are matched to a planned lesson by display text: cell 3 here is "adi
                ' soyadi" built above and must equal the teacher in DataGridView2 column 2, and
                ' cell 2 the lesson in column 1, so a teacher planned for two lessons is not
                ' counted twice.
                If DataGridView3.Rows(zz).Cells(3).Value = DataGridView2.Rows(i).Cells(2).Value And DataGridView3.Rows(zz).Cells(2).Value = DataGridView2.Rows(i).Cells(1).Value Then
                    ' With the suffix removed, VB converts the text implicitly when adding, so
                    ' "150 TL" becomes 150.
                    akur = akur + Replace(DataGridView3.Rows(zz).Cells(6).Value, " TL", "")
                    kuruma_istenilen_tutar = kuruma_istenilen_tutar + Replace(DataGridView3.Rows(zz).Cells(7).Value, " TL", "")
                End If
            Next
            ' A planned teacher matched by lessons of 100 and 50 TL appends "<teacher> 150 TL, ".
            lblistatistik.Text = lblistatistik.Text + DataGridView2.Rows(i).Cells(2).Value & " " & akur & " TL, "

        Next
        ' With one teacher at 150 and institution shares of 30 and 20, the label reads "(<teacher>
        ' 150 TL, KURUM 50 TL)".
        lblistatistik.Text = "(" & lblistatistik.Text & "KURUM " & kuruma_istenilen_tutar & " TL)"
    End Sub
    ''' <summary>
    ''' Adds up the lesson fees and the payments for the student and shows the remainder. For
    ''' example, fees of 300 and 200 against one payment of 400 show 500 TL, 400 TL and 100 TL.
    ''' </summary>
    Public Sub hesapla()
        Dim toplam As Double = 0
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select alndersucreti from tblalinandersler where alnogrencino=?"
        kmt.Parameters.AddWithValue("?", lblogrencino.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            toplam = toplam + dr.Item("alndersucreti")
        Loop
        dr.Close()
        txttoplamucret.Text = toplam.ToString & " TL"
        Dim odeme As Double = 0
        ' The same command is reused, and its parameter collection still holds the student number,
        ' so the payment query binds it without adding it again.
        kmt.CommandText = "select alntutar from tblodeme where alnogrencinumara=?"
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            odeme = odeme + dr.Item("alntutar")
        Loop
        dr.Close()
        txttoplamalinan.Text = odeme.ToString & " TL"
        ' Becomes negative when payments exceed fees, for example "-50 TL".
        txttoplamkalan.Text = toplam - odeme & " TL"
        conn.Close()
    End Sub
    ''' <summary>
    ''' Lists the student's payments in date order in DataGridView1, using the same scroll-to-last
    ''' handling as the other grids.
    ''' </summary>
    Public Sub odemelistele()
        DataGridView1.Rows.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select*from tblodeme where alnogrencinumara=? order by datevalue(alntarih),alnodemeid"
        kmt.Parameters.AddWithValue("?", lblogrencino.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)

            DataGridView1.Rows.Add(dr.Item("alnodemeid"), dr.Item("alntarih"), dr.Item("alntutar") & " TL", dr.Item("alnaciklama"))
        Loop
        dr.Close()
        conn.Close()
        If DataGridView1.RowCount > 0 Then
            DataGridView1.Rows(0).Selected = False
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.RowCount - 1

        End If
    End Sub
    ''' <summary>
    ''' Fills DataGridView2 with the planned lessons. Column 2 holds the stored teacher text, which
    ''' alinandersler compares with its "adi soyadi" cell.
    ''' </summary>
    Public Sub alinacakdersler()
        DataGridView2.Rows.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select*from tblalinacakdersler where alnogrencino=?"
        kmt.Parameters.AddWithValue("?", lblogrencino.Text)
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            DataGridView2.Rows.Add(dr.Item("alndersid"), dr.Item("alnders"), dr.Item("alnogretmen"), dr.Item("alndersucreti") & " TL", dr.Item("alnogretmene") & " TL", dr.Item("alnkuruma") & " TL")
        Loop
        dr.Close()
        conn.Close()
        If DataGridView2.RowCount > 0 Then
            DataGridView2.Rows(0).Selected = False
            DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.RowCount - 1
        End If
    End Sub
    ''' <summary>
    ''' Fills cmbders with each distinct teacher branch once, in sorted order, since GROUP BY
    ''' collapses duplicate branches.
    ''' </summary>
    Public Sub dersler()

        ' Sets the connection string before opening, so this method works even if the form's Load
        ' handler has not run yet.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"
        cmbders.Items.Clear()
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select alnbransi from tblogretmen group by alnbransi order by alnbransi"
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            cmbders.Items.Add(dr.Item("alnbransi"))
        Loop
        dr.Close()
        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears every field and grid, then rebuilds the class list as 1.SINIF through 12.SINIF
    ''' followed by three extra entries, 15 items in all.
    ''' </summary>
    Public Sub temizle()
        lblogrencino.Text = ""
        txtadi.Text = ""
        txtsoyadi.Text = ""
        cmbsinifi.Items.Clear()
        For i = 1 To 12
            cmbsinifi.Items.Add(i & ".SINIF")
        Next
        cmbsinifi.Items.Add("MEZUN")
        cmbsinifi.Items.Add("KPSS")
        cmbsinifi.Items.Add("YABANCI DİL")
        txttelefonu.Text = ""
        txtvelisi.Text = ""
        txtvelitelefonu.Text = ""
        txtadresi.Text = ""
        cmbders.Items.Clear()
        cmbogretmen.Items.Clear()
        txtdersucreti.Text = ""
        txtogretmene.Text = ""
        txtkuruma.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        DataGridView3.Rows.Clear()
        txtaciklama.Text = ""
        txtodemetutari.Text = ""
        txttoplamucret.Text = ""
        txttoplamalinan.Text = ""
        txttoplamkalan.Text = ""
        ' Disabling save and new-lesson also turns off the unsaved-data prompt in btnkapat_Click.
        btnkaydet.Enabled = False
        txtadi.Select()
        btnyeniders.Enabled = False
        lblistatistik.Text = ""
    End Sub
    ''' <summary>
    ''' An enabled save button means unsaved data, so the user is asked first. No leaves the form
    ''' open, while Yes falls through to the closing steps below.
    ''' </summary>
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        If btnkaydet.Enabled = True Then
            If MsgBox("Kaydedilmemiş verileriniz var. Yine de kapatmak istiyor musunuz?", MsgBoxStyle.YesNo, "DİKKAT!") = vbYes Then
                Me.Close()
            Else
                Exit Sub
            End If
        End If
        Me.Close()
        ' The student search form is closed together with this one when it is showing.
        If frmogrenciara.Visible = True Then
            frmogrenciara.Close()
        End If
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        temizle()
    End Sub

    Private Sub frmogrenci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 692
        ' Must be set before temizle or any loader opens conn.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"
        temizle()
    End Sub

    Private Sub txtogretmene_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtogretmene.KeyPress
        ' Backspace is exempt from the digit filter, so it still deletes characters.
        If Asc(e.KeyChar) <> Keys.Back Then
            ' e.Handled starts False, so this test is true for any non-digit, which is then
            ' blocked. Digits and backspace still reach the box.
            If e.Handled = (Char.IsDigit(e.KeyChar)) Then
                e.Handled = True
            End If
        End If
        ' Enter is a non-digit, so it was just suppressed above. It acts as a shortcut for
        ' adding the lesson instead.
        If Asc(e.KeyChar) = Keys.Enter Then
            btnyeniders.PerformClick()
        End If
    End Sub

End Class
