' Lists students from the tblogrenci table of an Access database, read through the Jet OLE DB
' provider, in DataGridView3. It filters that list by prefix from five search boxes, opens a
' student's record form on double-click, and prints the list as a paginated table. Every query
' uses the shared connection conn, opening and closing it per query, and fills the grid with the
' same seven-cell row layout that the print and double-click handlers later read back by index.
' Focusing one search box empties the other four, so at most one filter drives the grid at a time.
' Printing relies on three form-level counters that persist between PrintPage calls and are reset
' before each preview and after the final page.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class frmogrenciliste
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared by every query in the form. Its connection string is only set in the Load handler, so
    ''' no query may run before Load.
    ''' </summary>
    Dim conn As New OleDbConnection
    ''' <summary>
    ''' Reader reused by every fill; each fill closes it before closing the connection.
    ''' </summary>
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Reloads the full student list, ordered by first name and then last name. Each grid row gets
    ''' its cells in a fixed order: 0 holds alnono, which the double-click handler reads; 1 is a
    ''' running counter starting at 1; 2 is first and last name joined by a space; 3 to 6 hold
    ''' class, phone, parent and parent phone, which the print handler reads by those indexes.
    ''' </summary>
    Public Sub listele()
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()

        cmd.CommandText = "select * from tblogrenci order by alnogrenciadi,alnogrencisoyadi"

        dr = cmd.ExecuteReader
        While dr.Read
            DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
            sayac += 1
        End While
        dr.Close()
        conn.Close()
        ' Unselects the first row so no row looks highlighted after a reload. The count check
        ' avoids indexing an empty grid.
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    Private Sub frmogrenciliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The database file is a relative path, so it is found relative to the process's current
        ' directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        listele()
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the record form for the double-clicked student; an empty grid is ignored.
    ''' </summary>
    Private Sub DataGridView3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellDoubleClick

        If DataGridView3.RowCount = 0 Then
            Exit Sub
        End If


        ' frmogrenci and Form1 are default form instances, so repeated double-clicks reuse the
        ' same record form while it stays open.
        frmogrenci.MdiParent = Form1
        frmogrenci.Show()
        ' Cell 0 holds alnono as filled by listele or a search handler. It is written to the label
        ' before the calls that follow run on that form.
        frmogrenci.lblogrencino.Text = DataGridView3.CurrentRow.Cells(0).Value.ToString
        frmogrenci.bilgigetir()

        ' The save button is turned off on this path, which shows an existing student.
        frmogrenci.btnkaydet.Enabled = False

        frmogrenci.alinacakdersler()
        frmogrenci.alinandersler()
        frmogrenci.dersler()
        frmogrenci.odemelistele()
        frmogrenci.hesapla()

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click

        ' Resets the paging counters so each preview starts at grid row 0 with sequence number 1.
        dgsatirno = 0
        satir = 1
        sira = 1
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window covers the whole screen at 100 percent zoom.
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()

    End Sub
    ''' <summary>
    ''' State kept between PrintPage calls. dgsatirno is the next grid row to print, satir is the
    ''' number of rows already on the current page plus one, and sira is the number printed in the
    ''' first column.
    ''' </summary>
    Dim dgsatirno As Integer = 0
    Dim satir As Integer = 1
    Dim sira As Integer = 1
    ''' <summary>
    ''' Runs once per page. It draws the title and header on every page, then prints grid rows from
    ''' dgsatirno until 57 rows are on the page or the grid ends. For example, with 120 rows, page
    ''' one prints rows 0 to 56, page two rows 57 to 113, and page three rows 114 to 119, numbered 1
    ''' to 120 across pages.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' All drawing below uses fixed positions measured from the page origin, not from margin
        ' bounds.
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0

        ' The pen, fonts and StringFormat are created for each page and disposed at both exit
        ' points of this handler.
        Dim KagidaCizilecekPen As New Pen(Color.Black, 0.25)
        Dim KagidaCizilecekOgrenciAdiSoyadi As Rectangle
        Dim KagidaCizilecekOgrenciSinif As Rectangle
        Dim KagidaCizilecekOgrenciTelefon As Rectangle
        Dim KagidaCizilecekOgrenciVeliadi As Rectangle
        Dim KagidaCizilecekOgrenciVelitelefonu As Rectangle
        Dim KagidaCizilecekOgrenciSira As Rectangle

        Dim yazihiza As Integer
        Dim dikdortgenayar As Rectangle
        Dim stringyatay As New StringFormat

        stringyatay.Alignment = StringAlignment.Center
        Dim tablobasfont As New Font("Arial", 12, System.Drawing.FontStyle.Bold)
        Dim dikeydegerfont As New Font("Arial", 10, FontStyle.Bold)
        Dim yatayfont As New Font("Arial", 9, FontStyle.Regular)

        ' The title box spans the paper width from y 30. Only horizontal centring is set at this
        ' point, so the title sits at the top of the box.
        dikdortgenayar = New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, _
                       PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString("Öğrenci Listesi (" & Today & ")", _
            tablobasfont, Brushes.Black, dikdortgenayar, stringyatay)

        ' A rule across the full paper width at y 60, under the title.
        e.Graphics.DrawLine(System.Drawing.Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)

        ' Header labels are centred both ways inside their cells.
        stringyatay.LineAlignment = StringAlignment.Center
        stringyatay.Alignment = StringAlignment.Center
        ' The header row starts at y 70. Columns start at x 15 with widths 40, 210, 100, 120, 180
        ' and 120, so their edges fall at 15, 55, 265, 365, 485, 665 and 785.
        yazihiza = 70

        Dim tablox As Integer = 15
        Dim tabloy As Integer = yazihiza
        Dim tabloyukseklik As Integer = 18


        KagidaCizilecekOgrenciSira = New Rectangle(tablox, tabloy, 40, tabloyukseklik)
        e.Graphics.DrawString("Sıra", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciSira, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciSira)

        tablox = tablox + 40
        KagidaCizilecekOgrenciAdiSoyadi = New Rectangle(tablox, tabloy, 210, tabloyukseklik)
        e.Graphics.DrawString("Adı Soyadı", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciAdiSoyadi, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciAdiSoyadi)

        tablox = tablox + 210
        KagidaCizilecekOgrenciSinif = New Rectangle(tablox, tabloy, 100, tabloyukseklik)
        e.Graphics.DrawString("Sınıfı", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciSinif, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciSinif)

        tablox = tablox + 100
        KagidaCizilecekOgrenciTelefon = New Rectangle(tablox, tabloy, 120, tabloyukseklik)
        e.Graphics.DrawString("Telefonu", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciTelefon, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciTelefon)

        tablox = tablox + 120
        KagidaCizilecekOgrenciVeliadi = New Rectangle(tablox, tabloy, 180, tabloyukseklik)
        e.Graphics.DrawString("Velisi", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciVeliadi, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciVeliadi)

        tablox = tablox + 180
        KagidaCizilecekOgrenciVelitelefonu = New Rectangle(tablox, tabloy, 120, tabloyukseklik)
        e.Graphics.DrawString("Veli Telefonu", dikeydegerfont, Brushes.Black, KagidaCizilecekOgrenciVelitelefonu, stringyatay)
        e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciVelitelefonu)

        tablox = tablox + 120
        ' The first data row starts one row height below the header, at y 88.
        tabloy += tabloyukseklik

        ' Starting at dgsatirno lets a continuation page pick up where the previous page stopped.
        For i As Integer = dgsatirno To DataGridView3.RowCount - 1

            tablox = 15

            stringyatay.Alignment = StringAlignment.Center
            ' Each data cell reuses its column's header rectangle moved to this row, so data
            ' widths always match the header.
            KagidaCizilecekOgrenciSira.X = tablox
            KagidaCizilecekOgrenciSira.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciSira)
            ' sira is an Integer passed to DrawString and converted to text implicitly.
            e.Graphics.DrawString(sira, yatayfont, Brushes.Black, KagidaCizilecekOgrenciSira, stringyatay)

            tablox = tablox + 40
            ' The name and parent columns are left-aligned with a leading space as padding; the
            ' other columns are centred.
            stringyatay.Alignment = StringAlignment.Near
            KagidaCizilecekOgrenciAdiSoyadi.X = tablox
            KagidaCizilecekOgrenciAdiSoyadi.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciAdiSoyadi)
            ' Cells 2 to 6 are read in the layout that listele and the search handlers fill.
            e.Graphics.DrawString(" " & DataGridView3.Rows(i).Cells(2).Value.ToString, yatayfont, Brushes.Black, KagidaCizilecekOgrenciAdiSoyadi, stringyatay)

            tablox = tablox + 210
            stringyatay.Alignment = StringAlignment.Center
            KagidaCizilecekOgrenciSinif.X = tablox
            KagidaCizilecekOgrenciSinif.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciSinif)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(3).Value.ToString, yatayfont, Brushes.Black, KagidaCizilecekOgrenciSinif, stringyatay)

            tablox = tablox + 100
            KagidaCizilecekOgrenciTelefon.X = tablox
            KagidaCizilecekOgrenciTelefon.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciTelefon)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(4).Value.ToString, yatayfont, Brushes.Black, KagidaCizilecekOgrenciTelefon, stringyatay)

            tablox = tablox + 120
            stringyatay.Alignment = StringAlignment.Near
            KagidaCizilecekOgrenciVeliadi.X = tablox
            KagidaCizilecekOgrenciVeliadi.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciVeliadi)
            e.Graphics.DrawString(" " & DataGridView3.Rows(i).Cells(5).Value.ToString, yatayfont, Brushes.Black, KagidaCizilecekOgrenciVeliadi, stringyatay)

            tablox = tablox + 180
            stringyatay.Alignment = StringAlignment.Center
            KagidaCizilecekOgrenciVelitelefonu.X = tablox
            KagidaCizilecekOgrenciVelitelefonu.Y = tabloy
            e.Graphics.DrawRectangle(KagidaCizilecekPen, KagidaCizilecekOgrenciVelitelefonu)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(6).Value.ToString, yatayfont, Brushes.Black, KagidaCizilecekOgrenciVelitelefonu, stringyatay)

            tablox = tablox + 120

            sira = sira + 1

            tabloy += tabloyukseklik
            dgsatirno = dgsatirno + 1
            satir = satir + 1
            ' satir reaches 58 right after the 57th row on a page; the last of those rows ends at
            ' y 88 + 57 × 18 = 1114. HasMorePages then requests another page, and the handler
            ' returns with dgsatirno already pointing at the next row.
            If satir = 58 Then
                e.HasMorePages = True
                satir = 1
                KagidaCizilecekPen.Dispose() : tablobasfont.Dispose() : dikeydegerfont.Dispose() : yatayfont.Dispose() : stringyatay.Dispose()
                Exit Sub
            Else
                e.HasMorePages = False
            End If
        Next

        ' Reached only after the last row is printed. The reset lets the same document render
        ' again from the start, as happens when printing from the preview window after previewing.
        dgsatirno = 0
        satir = 1
        sira = 1
        KagidaCizilecekPen.Dispose() : tablobasfont.Dispose() : dikeydegerfont.Dispose() : yatayfont.Dispose() : stringyatay.Dispose()
    End Sub

    ''' <summary>
    ''' Entering this box empties the other four. Clearing a box that held text raises its
    ''' TextChanged, which reloads the grid with a bare % pattern (every student) before this box's
    ''' own filter applies.
    ''' </summary>
    Private Sub txtadisoyadi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtadisoyadi.GotFocus
        txtsinifi.Text = ""
        txttel.Text = ""
        txtvelisi.Text = ""
        txtvelitel.Text = ""

    End Sub

    ''' <summary>
    ''' A lowercase key is inserted in its uppercase form through SelectedText, which replaces any
    ''' selection at the caret. The original keystroke is then suppressed; all other keys pass
    ''' through unchanged.
    ''' </summary>
    Private Sub txtadisoyadi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadisoyadi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtadisoyadi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Prefix search on the full name. The query matches first name, a space and last name joined
    ''' together, so typing ALI V matches first name ALI with a last name starting with V. Empty
    ''' text becomes % and lists every student.
    ''' </summary>
    Private Sub txtadisoyadi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtadisoyadi.TextChanged
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            ' Jet OLE DB takes positional ? parameters, so only the order of added parameters
            ' matters, not the name given to AddWithValue.
            cmd.CommandText = "select * from tblogrenci where alnogrenciadi &' ' & alnogrencisoyadi like ? order by alnogrenciadi,alnogrencisoyadi"
            cmd.Parameters.AddWithValue("?", txtadisoyadi.Text & "%")

            dr = cmd.ExecuteReader
            While dr.Read
                DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
                sayac += 1
            End While
            dr.Close()
        Finally
            conn.Close()
        End Try
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Same clearing rule as the name box, applied to the other four filters.
    ''' </summary>
    Private Sub txtsinifi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsinifi.GotFocus
        txtadisoyadi.Text = ""
        txttel.Text = ""
        txtvelisi.Text = ""
        txtvelitel.Text = ""

    End Sub

    ''' <summary>
    ''' Same uppercase conversion as the name box.
    ''' </summary>
    Private Sub txtsinifi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsinifi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtsinifi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Prefix match on the class column, with the same row layout and ordering as listele.
    ''' </summary>
    Private Sub txtsinifi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsinifi.TextChanged
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            cmd.CommandText = "select * from tblogrenci where alnsinifi like ? order by alnogrenciadi,alnogrencisoyadi"
            cmd.Parameters.AddWithValue("?", txtsinifi.Text & "%")

            dr = cmd.ExecuteReader
            While dr.Read
                DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
                sayac += 1
            End While
            dr.Close()
        Finally
            conn.Close()
        End Try
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Same clearing rule, leaving only the parent filter active.
    ''' </summary>
    Private Sub txtvelisi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvelisi.GotFocus
        txtadisoyadi.Text = ""
        txtsinifi.Text = ""
        txttel.Text = ""
        txtvelitel.Text = ""

    End Sub

    ''' <summary>
    ''' Same uppercase conversion as the name box.
    ''' </summary>
    Private Sub txtvelisi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvelisi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtvelisi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Prefix match on the parent column; empty text lists every student.
    ''' </summary>
    Private Sub txtvelisi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvelisi.TextChanged
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            cmd.CommandText = "select * from tblogrenci where alnvelisi like ? order by alnogrenciadi,alnogrencisoyadi"
            cmd.Parameters.AddWithValue("?", txtvelisi.Text & "%")

            dr = cmd.ExecuteReader
            While dr.Read
                DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
                sayac += 1
            End While
            dr.Close()
        Finally
            conn.Close()
        End Try
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Same clearing rule, leaving only the phone filter active.
    ''' </summary>
    Private Sub txttel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttel.GotFocus
        txtadisoyadi.Text = ""
        txtsinifi.Text = ""
        txtvelisi.Text = ""
        txtvelitel.Text = ""

    End Sub

    Private Sub txttel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttel.KeyPress
        ' Backspace is always let through.
        If Asc(e.KeyChar) <> Keys.Back Then
            ' e.Handled starts False, so this comparison holds exactly when the key is not a
            ' digit. Every non-digit other than backspace is swallowed.
            If e.Handled = Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefix match on the phone column. The phone box accepts only digits and backspace, so the
    ''' pattern is always digits followed by %.
    ''' </summary>
    Private Sub txttel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttel.TextChanged
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            cmd.CommandText = "select * from tblogrenci where alntel like ? order by alnogrenciadi,alnogrencisoyadi"
            cmd.Parameters.AddWithValue("?", txttel.Text & "%")

            dr = cmd.ExecuteReader
            While dr.Read
                DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
                sayac += 1
            End While
            dr.Close()
        Finally
            conn.Close()
        End Try
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Same clearing rule, leaving only the parent phone filter active.
    ''' </summary>
    Private Sub txtvelitel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvelitel.GotFocus
        txtadisoyadi.Text = ""
        txtsinifi.Text = ""
        txttel.Text = ""
        txtvelisi.Text = ""


    End Sub

    ''' <summary>
    ''' The same digit-only filter as the phone box: only digits and backspace reach the text.
    ''' </summary>
    Private Sub txtvelitel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvelitel.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            If e.Handled = Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefix match on the parent phone column, with the same row layout and ordering as listele.
    ''' </summary>
    Private Sub txtvelitel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvelitel.TextChanged
        Dim sayac As Integer = 1
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            cmd.CommandText = "select * from tblogrenci where alnvelitel like ? order by alnogrenciadi,alnogrencisoyadi"
            cmd.Parameters.AddWithValue("?", txtvelitel.Text & "%")

            dr = cmd.ExecuteReader
            While dr.Read
                DataGridView3.Rows.Add(dr.Item("alnono"), sayac, dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alnsinifi"), dr.Item("alntel"), dr.Item("alnvelisi"), dr.Item("alnvelitel"))
                sayac += 1
            End While
            dr.Close()
        Finally
            conn.Close()
        End Try
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub
End Class
