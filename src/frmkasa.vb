' A Windows Forms cash-ledger screen over the Access table tblkasa, reached through OleDb. Each
' entry is typed GİRİŞ (in) or ÇIKIŞ (out) and has an amount and a description; entries can be
' saved, deleted, listed in a grid for a date range, totalled and printed. Every query method
' shares one connection and one reader field, opening and closing the connection itself, so the
' methods must run one after another and never nested. After a save, a delete, a date-range change
' or a sort change, kasa refills the grid and hesapla recomputes the totals into labels; save and
' delete also call aciklamadoldur to refresh the description suggestions. Printing reads the grid
' rows and those labels, and keeps its paging position in three fields.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class frmkasa
    ''' <summary>
    ''' The single shared connection. Its connection string is only set in the Load handler, so no
    ''' query method can run before the form has loaded.
    ''' </summary>
    Dim conn As New OleDbConnection
    ''' <summary>
    ''' Reader shared by every query method; each closes it before the connection is reused or
    ''' closed.
    ''' </summary>
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Running number printed in the first column. It carries across pages and is reset to 1 before
    ''' each preview and after the last page.
    ''' </summary>
    Dim sira As Integer = 1
    ''' <summary>
    ''' Index of the next grid row to print. It persists between PrintPage calls, so a new page
    ''' resumes where the previous one stopped.
    ''' </summary>
    Dim dgsatirno As Integer = 0
    ''' <summary>
    ''' Rows drawn on the current page plus one. The page breaks when it reaches 55, so at most 54
    ''' data rows fit on a page.
    ''' </summary>
    Dim satir As Integer = 1
    ''' <summary>
    ''' Fills the description combo's drop-down items and its autocomplete source with each distinct
    ''' description (GROUP BY). Descriptions beginning with "Özel Ders Ücreti (" or "Öğretmen Ödeme
    ''' (" are left out, because the % in the LIKE patterns matches any trailing text. Both lists
    ''' are cleared first, so calling this again after a save or delete adds no duplicates.
    ''' </summary>
    Public Sub aciklamadoldur()
        cmbaciklama.Items.Clear()
        cmbaciklama.AutoCompleteCustomSource.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        cmd.CommandText = "select alnaciklama from tblkasa where alnaciklama not like 'Özel Ders Ücreti (%' and alnaciklama not like 'Öğretmen Ödeme (%' group by alnaciklama"
        dr = cmd.ExecuteReader
        Do While dr.Read
            cmbaciklama.Items.Add(dr.Item("alnaciklama"))
            cmbaciklama.AutoCompleteCustomSource.Add(dr("alnaciklama"))
        Loop
        dr.Close()
        conn.Close()
    End Sub
    ''' <summary>
    ''' Runs four SUM queries: in and out within the DateTimePicker2..DateTimePicker3 range, and in
    ''' and out over the whole table. For example, a range with 500 in and 200 out shows "300 TL" in
    ''' lblgunlukkasa, and all-time sums of 1200 and 700 show "KASA", a new line, then "500 TL".
    ''' </summary>
    Public Sub hesapla()

        Dim giris As Double = 0
        Dim cikis As Double = 0

        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        cmd.CommandText = "select sum(alntutar) as giris from tblkasa where alnislemtipi='GİRİŞ' and datevalue(alntarih) between datevalue(?) and datevalue(?)"
        ' The pickers' Text strings are parsed by DATEVALUE in the database and compared against
        ' the date part of alntarih, so both ends of the range count as whole days, inclusive.
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker3.Text)
        dr = cmd.ExecuteReader
        dr.Read()
        lblgunlukgiris.Text = dr.Item("giris") & " TL"
        ' When no row matches, SUM yields NULL, and converting it to Double throws. The Catch then
        ' sets both the value and the label to 0 TL.
        Try
            giris = dr.Item("giris")
        Catch
            giris = 0
            lblgunlukgiris.Text = giris & " TL"
        End Try
        dr.Close()
        ' Parameters are positional, so they must be cleared before the next query; otherwise it
        ' would carry four values for two placeholders.
        cmd.Parameters.Clear()
        cmd.CommandText = "select sum(alntutar) as cikis from tblkasa where alnislemtipi='ÇIKIŞ' and datevalue(alntarih) between datevalue(?) and datevalue(?)"
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker3.Text)
        dr = cmd.ExecuteReader
        dr.Read()
        lblgunlukcikis.Text = dr.Item("cikis") & " TL"
        Try
            cikis = dr.Item("cikis")
        Catch
            cikis = 0
            lblgunlukcikis.Text = cikis & " TL"
        End Try
        dr.Close()
        cmd.Parameters.Clear()

        Dim girisarti As Double = 0
        Dim cikisarti As Double = 0

        ' The all-time totals take no parameters and rely on the Clear just above.
        cmd.CommandText = "select sum(alntutar) as giris from tblkasa where alnislemtipi='GİRİŞ' "
        dr = cmd.ExecuteReader
        dr.Read()
        Try
            girisarti = dr.Item("giris")
        Catch
            girisarti = 0
        End Try
        dr.Close()
        cmd.CommandText = "select sum(alntutar) as cikis from tblkasa where alnislemtipi='ÇIKIŞ' "
        dr = cmd.ExecuteReader
        dr.Read()
        Try
            cikisarti = dr.Item("cikis")
        Catch
            cikisarti = 0
        End Try
        dr.Close()
        ' The connection is closed only after the last reader. The range balance below is computed
        ' from the locals and needs no database access.
        lbltoplamkasa.Text = "KASA" & vbNewLine & (girisarti - cikisarti) & " TL"
        conn.Close()
        lblgunlukkasa.Text = (giris - cikis) & " TL"

    End Sub
    ''' <summary>
    ''' Reloads the grid for the chosen date range. With CheckBox1 checked, rows are grouped by
    ''' transaction type first, then ordered by date and kasaid; otherwise they are ordered by date
    ''' only, with kasaid breaking ties within a day.
    ''' </summary>
    Public Sub kasa()
        DataGridView2.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        If CheckBox1.Checked = True Then
            cmd.CommandText = "select*from tblkasa where datevalue(alntarih) between datevalue(?) and datevalue(?) order by alnislemtipi desc,datevalue(alntarih),kasaid"
        Else
            cmd.CommandText = "select*from tblkasa where datevalue(alntarih) between datevalue(?) and datevalue(?) order by datevalue(alntarih),kasaid"
        End If
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker3.Text)
        dr = cmd.ExecuteReader
        Do While dr.Read
            ' Column 0 holds kasaid, which the delete handler reads back. Column 3 holds the
            ' amount as display text with " TL" appended, so the printout shows it exactly as the
            ' grid does.
            DataGridView2.Rows.Add(dr.Item("kasaid"), dr.Item("alntarih"), dr.Item("alnislemtipi"), dr.Item("alntutar") & " TL", dr.Item("alnaciklama"))
        Loop
        dr.Close()
        conn.Close()
        ' Row colour depends only on column 2: GİRİŞ rows get one colour, and every other value
        ' gets the other.
        For i = 0 To DataGridView2.RowCount - 1
            If DataGridView2.Rows(i).Cells(2).Value = "GİRİŞ" Then
                DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.BurlyWood
                DataGridView2.Rows(i).DefaultCellStyle.ForeColor = Color.Black
            Else
                DataGridView2.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                DataGridView2.Rows(i).DefaultCellStyle.ForeColor = Color.Black
            End If
        Next
        ' The guard is needed because CurrentRow is Nothing on an empty grid. The highlight is
        ' cleared, and the grid scrolls so the last (newest-dated) rows are visible.
        If DataGridView2.RowCount > 0 Then
            DataGridView2.CurrentRow.Selected = False
            DataGridView2.FirstDisplayedScrollingRowIndex = DataGridView2.RowCount - 1
        End If
    End Sub
    ''' <summary>
    ''' Resets the input fields and rebuilds the type list with exactly the two values the queries
    ''' filter on. It is cleared first, so repeated calls keep two items.
    ''' </summary>
    Public Sub yeni()
        cmbislemtipi.Text = ""
        cmbaciklama.Text = ""
        txttutar.Text = ""
        cmbislemtipi.Items.Clear()
        cmbislemtipi.Items.Add("GİRİŞ")
        cmbislemtipi.Items.Add("ÇIKIŞ")
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' Descriptions made only of spaces are rejected by the Trim, but the amount is only
        ' checked for being empty.
        If cmbislemtipi.Text = "" Or txttutar.Text = "" Or Trim(cmbaciklama.Text) = "" Then
            MsgBox("Lütfen tüm alanları doldurunuz.", MsgBoxStyle.Critical, "HATA!")
            Exit Sub
        End If
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        ' The Finally closes the connection even if the insert throws. The exception still
        ' propagates, so the refresh calls after the Try are skipped in that case.
        conn.Open()
        Try
            cmd.CommandText = "insert into tblkasa (alntarih,alnislemtipi,alntutar,alnaciklama) values (?,?,?,?)"
            cmd.Parameters.AddWithValue("?", DateTimePicker1.Text)
            cmd.Parameters.AddWithValue("?", cmbislemtipi.Text)
            ' The " TL" suffix added when the amount box loses focus is stripped here, so only the
            ' number reaches alntutar.
            cmd.Parameters.AddWithValue("?", Replace(txttutar.Text, " TL", ""))
            cmd.Parameters.AddWithValue("?", cmbaciklama.Text)
            cmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        ' The refresh order is: clear the inputs, reload the grid, recompute totals, then reload
        ' suggestions so a new description becomes selectable.
        yeni()
        kasa()
        hesapla()
        aciklamadoldur()
    End Sub

    Private Sub frmkasa_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmkasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Data Source is a bare file name, so the database file is resolved against the process's
        ' current working directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        aciklamadoldur()
        lbltarih.Text = Today.ToLongDateString
        kasa()
        hesapla()

    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        yeni()
    End Sub

    Private Sub txttutar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttutar.GotFocus
        ' Strips the display suffix so the user edits the bare number; LostFocus adds it back.
        txttutar.Text = Replace(txttutar.Text, " TL", "")
    End Sub

    Private Sub txttutar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttutar.KeyDown

    End Sub

    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            If Asc(e.KeyChar) <> 44 Then
                ' e.Handled is still False here, so this compares IsDigit with False. It blocks
                ' every key except digits, Backspace and comma (44). Enter is blocked too but
                ' still moves the focus below.
                If e.Handled = Char.IsDigit(e.KeyChar) Then
                    e.Handled = True
                End If
            End If
        End If
        ' Enter moves the focus to the description box, where another Enter clicks save (see
        ' cmbaciklama_KeyPress), so an entry can be completed from the keyboard.
        If Asc(e.KeyChar) = Keys.Enter Then
            cmbaciklama.Select()
        End If
    End Sub

    Private Sub txttutar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttutar.LostFocus
        ' An empty box is left empty, so the save check still sees the amount as missing.
        If txttutar.Text = "" Then
        Else
            txttutar.Text &= " TL"
            ' A trailing comma is dropped when the suffix is added: "150," becomes "150, TL" and
            ' then "150 TL".
            txttutar.Text = Replace(txttutar.Text, ", TL", " TL")
        End If
    End Sub

    Private Sub txttutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttutar.TextChanged
        ' A comma in the first position is removed by sending a Backspace keystroke to the focused
        ' box, which relies on the caret sitting just after the comma that was typed.
        If InStr(1, txttutar.Text, ",") = 1 Then
            My.Computer.Keyboard.SendKeys("{BS}")
        End If
        ' A second comma is removed the same way, so at most one decimal separator stays.
        If (From karakter In txttutar.Text.ToCharArray Where karakter = ","c Select karakter).Count > 1 Then
            My.Computer.Keyboard.SendKeys("{BS}")
        End If
    End Sub

    Private Sub frmkasa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus

    End Sub

    Private Sub cmbislemtipi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbislemtipi.SelectedIndexChanged
        txttutar.Select()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub DataGridView2_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseMove
        ' Header cells report index -1 and are skipped; any other cell under the pointer is
        ' highlighted.
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView2(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub
    Private Sub SeçiliKaydıSilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliKaydıSilToolStripMenuItem.Click
        ' The guard is needed because CurrentRow is Nothing on an empty grid.
        If DataGridView2.RowCount = 0 Then
            Exit Sub
        End If
        If MsgBox("Seçili kaydı silmek istediğinizden emin misiniz?", MsgBoxStyle.YesNo, "DİKKAT!") = MsgBoxResult.Yes Then
            Dim cmd As New OleDbCommand
            cmd.Connection = conn
            conn.Open()
            cmd.CommandText = "delete*from tblkasa where kasaid=?"
            ' The row to delete is identified by the kasaid in column 0 of the current row, not by
            ' the highlighted cell.
            cmd.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells.Item(0).Value)
            cmd.ExecuteNonQuery()
            conn.Close()
            kasa()
            hesapla()
            aciklamadoldur()
        End If
    End Sub
    Private Sub cmkasasil_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmkasasil.Opening

    End Sub

    Private Sub DateTimePicker3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker3.ValueChanged
        ' Keeps start ≤ end by moving the start picker. That assignment fires
        ' DateTimePicker2_ValueChanged, which also refreshes, so in that case the grid and totals
        ' load twice.
        If DateTimePicker2.Value > DateTimePicker3.Value Then
            DateTimePicker2.Value = DateTimePicker3.Value
        End If
        kasa()
        hesapla()
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ' Mirror of the end-picker handler: the end picker is pushed forward, and its own
        ' ValueChanged refreshes once more.
        If DateTimePicker2.Value > DateTimePicker3.Value Then
            DateTimePicker3.Value = DateTimePicker2.Value
        End If
        kasa()
        hesapla()
    End Sub

    Private Sub cmbaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbaciklama.KeyPress
        ' Lower-case letters are inserted as upper case over the current selection, using the
        ' current culture, and the original key is suppressed.
        If Char.IsLower(e.KeyChar) Then
            cmbaciklama.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter saves directly, which completes the keyboard chain started in the amount box.
            btnkaydet.PerformClick()
        End If
    End Sub

    Private Sub cmbaciklama_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbaciklama.SelectedIndexChanged

    End Sub

    Private Sub DataGridView2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.MouseLeave
        If DataGridView2.RowCount = 0 Then
            Exit Sub
        End If
        ' Clears the row highlight left by hovering once the pointer leaves the grid.
        DataGridView2.CurrentRow.Selected = False
    End Sub
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        ' The paging fields are reset before each preview, because an earlier run may have stopped
        ' partway through.
        sira = 1
        satir = 1
        dgsatirno = 0
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        ' The preview fills the screen at 100% zoom. It calls PrintPage once per page, and
        ' printing from the preview runs PrintPage again from the start.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Each call draws the title with the date range, a rule and the header row, then grid rows
    ''' from dgsatirno onward. Columns start at x = 30, 70, 170, 260 and 350, and the last one ends
    ''' at 800. The header is at y = 70 and data rows begin at 88, 18 units apart. After 54 rows,
    ''' the page is ended with HasMorePages and the next call repeats the title and header.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim format As New StringFormat
        format.Alignment = StringAlignment.Center
        Dim fontbaslik As New Font("Arial", 12, FontStyle.Bold)
        Dim fontsutunadi As New Font("Arial", 10, FontStyle.Bold)
        Dim fontsatir As New Font("Arial", 9, FontStyle.Regular)
        Dim fontgiris As New Font("Arial", 9, FontStyle.Bold)


        ' The title rectangle spans the full paper width, so centre alignment centres the title on
        ' the page.
        Dim rbaslik As New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString(DateTimePicker2.Text & "  ile  " & DateTimePicker3.Text & " Tarihleri Arası Kasa Hareketleri", fontbaslik, Brushes.Black, rbaslik, format)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)
        format.Alignment = StringAlignment.Center
        Dim yerimiz As Integer = 70
        Dim sutunyeri As Integer = 30
        Dim satirboyutu As Integer = 18
        format.LineAlignment = StringAlignment.Center
        Dim rsira As New Rectangle(sutunyeri, yerimiz, 40, satirboyutu)
        e.Graphics.DrawString("Sıra", fontsutunadi, Brushes.Black, rsira, format)
        e.Graphics.DrawRectangle(Pens.Black, rsira)
        sutunyeri += 40
        Dim rtarih As New Rectangle(sutunyeri, yerimiz, 100, satirboyutu)
        e.Graphics.DrawString("İşlem Tarihi", fontsutunadi, Brushes.Black, rtarih, format)
        e.Graphics.DrawRectangle(Pens.Black, rtarih)
        sutunyeri += 100
        Dim rislemtipi As New Rectangle(sutunyeri, yerimiz, 90, satirboyutu)
        e.Graphics.DrawString("İşlem Tipi", fontsutunadi, Brushes.Black, rislemtipi, format)
        e.Graphics.DrawRectangle(Pens.Black, rislemtipi)
        sutunyeri += 90
        Dim rtutar As New Rectangle(sutunyeri, yerimiz, 90, satirboyutu)
        e.Graphics.DrawString("İşlem Tutarı", fontsutunadi, Brushes.Black, rtutar, format)
        e.Graphics.DrawRectangle(Pens.Black, rtutar)
        sutunyeri += 90
        format.Alignment = StringAlignment.Near
        Dim raciklama As New Rectangle(sutunyeri, yerimiz, 450, satirboyutu)
        e.Graphics.DrawString(" Açıklama", fontsutunadi, Brushes.Black, raciklama, format)
        e.Graphics.DrawRectangle(Pens.Black, raciklama)
        sutunyeri += 450
        yerimiz += satirboyutu
        ' Cells are read through dgsatirno, which advances once per drawn row. This lets the next
        ' page pick up from the same field.
        For i = dgsatirno To DataGridView2.RowCount - 1


            sutunyeri = 30
            format.Alignment = StringAlignment.Center
            rsira.X = sutunyeri
            rsira.Y = yerimiz
            e.Graphics.DrawRectangle(Pens.Black, rsira)
            e.Graphics.DrawString(sira, fontsatir, Brushes.Black, rsira, format)
            sutunyeri += 40
            rtarih.X = sutunyeri
            rtarih.Y = yerimiz
            e.Graphics.DrawRectangle(Pens.Black, rtarih)
            e.Graphics.DrawString(DataGridView2.Rows.Item(dgsatirno).Cells(1).Value.ToString, fontsatir, Brushes.Black, rtarih, format)
            sutunyeri += 100
            rislemtipi.X = sutunyeri
            rislemtipi.Y = yerimiz
            e.Graphics.DrawRectangle(Pens.Black, rislemtipi)
            ' GİRİŞ is drawn in bold so incoming entries stand out on a black-and-white printout.
            If DataGridView2.Rows.Item(dgsatirno).Cells(2).Value.ToString = "GİRİŞ" Then
                e.Graphics.DrawString(DataGridView2.Rows.Item(dgsatirno).Cells(2).Value.ToString, fontgiris, Brushes.Black, rislemtipi, format)
            Else
                e.Graphics.DrawString(DataGridView2.Rows.Item(dgsatirno).Cells(2).Value.ToString, fontsatir, Brushes.Black, rislemtipi, format)
            End If
            sutunyeri += 90
            rtutar.X = sutunyeri
            rtutar.Y = yerimiz
            e.Graphics.DrawRectangle(Pens.Black, rtutar)
            e.Graphics.DrawString(DataGridView2.Rows.Item(dgsatirno).Cells(3).Value.ToString, fontsatir, Brushes.Black, rtutar, format)
            sutunyeri += 90
            format.Alignment = StringAlignment.Near
            raciklama.X = sutunyeri
            raciklama.Y = yerimiz
            e.Graphics.DrawRectangle(Pens.Black, raciklama)
            e.Graphics.DrawString(" " & DataGridView2.Rows.Item(dgsatirno).Cells(4).Value.ToString, fontsatir, Brushes.Black, raciklama, format)

            sutunyeri += 450
            sira += 1
            yerimiz += satirboyutu


            dgsatirno += 1
            satir += 1
            ' The 54th row on a page ends it. If that row was also the grid's last row, the
            ' following page contains only the title, header and totals.
            If satir = 55 Then
                e.HasMorePages = True
                satir = 1
                Exit Sub
            Else
                e.HasMorePages = False
            End If
        Next
        ' The totals line is drawn 10 units below the last row. Its labels sit at x = 30, 310 and
        ' 580, with the values at 130, 410 and 690. The values are the hesapla label texts, so
        ' they match the range shown in the grid.
        yerimiz += 10
        sutunyeri = 30
        format.Alignment = StringAlignment.Center
        Dim toplam As New Rectangle(sutunyeri, yerimiz, 100, satirboyutu)
        e.Graphics.DrawString("Kasa Girişi:", fontsutunadi, Brushes.Black, toplam, format)
        e.Graphics.DrawRectangle(Pens.Black, toplam)
        sutunyeri += 100
        toplam.X = sutunyeri
        toplam.Y = yerimiz
        e.Graphics.DrawRectangle(Pens.Black, toplam)
        e.Graphics.DrawString(lblgunlukgiris.Text, fontsutunadi, Brushes.Black, toplam, format)
        sutunyeri += 180
        Dim toplam2 As New Rectangle(sutunyeri, yerimiz, 100, satirboyutu)
        e.Graphics.DrawString("Kasa Çıkışı:", fontsutunadi, Brushes.Black, toplam2, format)
        e.Graphics.DrawRectangle(Pens.Black, toplam2)
        sutunyeri += 100
        toplam2.X = sutunyeri
        toplam2.Y = yerimiz
        e.Graphics.DrawRectangle(Pens.Black, toplam2)
        e.Graphics.DrawString(lblgunlukcikis.Text, fontsutunadi, Brushes.Black, toplam2, format)
        sutunyeri += 170
        Dim toplam3 As New Rectangle(sutunyeri, yerimiz, 110, satirboyutu)
        e.Graphics.DrawString("Kasa Toplamı:", fontsutunadi, Brushes.Black, toplam3, format)
        e.Graphics.DrawRectangle(Pens.Black, toplam3)
        sutunyeri += 110
        toplam3.X = sutunyeri
        toplam3.Y = yerimiz
        e.Graphics.DrawRectangle(Pens.Black, toplam3)
        e.Graphics.DrawString(lblgunlukkasa.Text, fontsutunadi, Brushes.Black, toplam3, format)
        ' Reset after the last page, so printing from the preview starts again at row 0 with
        ' number 1.
        sira = 1
        satir = 1
        dgsatirno = 0
    End Sub
    Private Sub btnbugun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbugun.Click
        ' Each assignment raises the picker's ValueChanged, which reloads the grid and totals for
        ' today.
        DateTimePicker2.Value = Today
        DateTimePicker3.Value = Today
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Reloads with the other ordering; the totals do not depend on the order.
        kasa()
        hesapla()
    End Sub

End Class
