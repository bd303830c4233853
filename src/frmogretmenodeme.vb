' Fills a grid with every teacher and the balance still owed to them, which is lesson earnings
' minus payments already made. Zero-balance teachers are hidden, and the list is sorted by
' balance. Double-clicking a row opens the teacher form for that row on its payments tab and
' closes this form. Printing shares three fields (sira, satir, dgsatirno) between the print button
' and PrintPage. This lets pages continue where the last page stopped.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView
Imports System.ComponentModel

Public Class frmogretmenodeme
    Dim conn As New OleDb.OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Running number printed in the first column; it keeps counting across pages.
    ''' </summary>
    Dim sira As Integer = 1
    ''' <summary>
    ''' Index of the grid row where the next printed page starts reading.
    ''' </summary>
    Dim dgsatirno As Integer = 0
    ''' <summary>
    ''' Line counter for the current printed page; it is reset to 1 on each new page.
    ''' </summary>
    Dim satir As Integer = 1
    Private Sub frmogretmenodeme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        Dim cmd As New OleDb.OleDbCommand()
        Dim cmd1 As New OleDb.OleDbCommand()
        cmd.Connection = conn
        cmd1.Connection = conn
        conn.Open()
        cmd.CommandText = "select alnogretmenid,alnadi,alnsoyadi,alntel,alnbransi from tblogretmen"
        dr = cmd.ExecuteReader()
        Do While dr.Read()
            ' Cell 0 holds the teacher id, which the later sums and the double-click both read.
            ' Cell 4 is left empty and filled with the balance below.
            DataGridView3.Rows.Add(dr("alnogretmenid"), dr("alnadi") & " " & dr("alnsoyadi"), dr("alnbransi"), dr("alntel"))
        Loop
        dr.Close()
        Dim sayac As Integer
        Dim odenen As Double = 0
        Dim hakedis As Double = 0
        For sayac = 0 To DataGridView3.RowCount - 1
            ' cmd1 reuses the open connection; the reader is closed before each new ExecuteReader,
            ' since only one reader can be open at a time.
            cmd1.CommandText = "select sum(alnogretmene) as toplam from tblalinandersler where alnogretmenid=?"
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader()
            dr.Read()

            Try
                ' When a teacher has no matching rows, SUM returns null, and CDbl on DBNull
                ' throws; the Catch turns that case into 0.
                hakedis = CDbl(dr.Item("toplam"))
            Catch ex As Exception
                hakedis = 0
            End Try
            dr.Close()
            cmd1.CommandText = "select sum(alntutar) as alinan from tblogretmenodeme where alnogretmenid=?"
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader()
            dr.Read()
            Try
                odenen = CDbl(dr.Item("alinan"))
            Catch ex As Exception
                odenen = 0
            End Try
            dr.Close()
            ' The balance is stored as a Double here. For example, 1500 earned and 1000 paid gives
            ' 500.
            DataGridView3.Rows(sayac).Cells(4).Value = hakedis - odenen
            If hakedis - odenen = 0 Then
                ' Hidden rows still count in RowCount, so later loops visit them too.
                DataGridView3.Rows(sayac).Visible = False
            End If
        Next
        conn.Close()
        ' Sorting must happen while column 4 still holds numbers. The next loop turns each value
        ' into text, so sorting after it would compare strings.
        DataGridView3.Sort(DataGridView3.Columns(4), System.ComponentModel.ListSortDirection.Descending)
        Dim sayac1 As Integer
        For sayac1 = 0 To DataGridView3.RowCount - 1
            ' Each balance becomes text, so 500 becomes "500 TL". Later reads strip " TL" before
            ' converting back with CDbl.
            DataGridView3.Rows(sayac1).Cells(4).Value = DataGridView3.Rows(sayac1).Cells(4).Value & " TL"
        Next
        If DataGridView3.RowCount > 0 Then
            ' Clears the default highlight that the grid puts on its first row.
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellDoubleClick
        ' Counts visible rows and leaves if every teacher is hidden. This stops the teacher form
        ' from opening for a zero-balance row.
        If DataGridView3.RowCount = 0 Then Exit Sub
        Dim secsay As Integer = 0
        Dim sayac As Integer
        For sayac = 0 To DataGridView3.RowCount - 1
            If DataGridView3.Rows(sayac).Visible = True Then secsay += 1
        Next
        If secsay = 0 Then Exit Sub
        frmogretmen.MdiParent = Form1
        frmogretmen.Show()
        ' The id is written into the teacher form's label before the five method calls that
        ' follow.
        frmogretmen.lblogretmenid.Text = DataGridView3.CurrentRow.Cells(0).Value.ToString
        frmogretmen.bilgigetir()
        frmogretmen.boya()
        frmogretmen.verilendersler()
        frmogretmen.hesapla()
        frmogretmen.odemelistele()
        frmogretmen.btnkaydet.Enabled = False
        frmogretmen.TabControl1.SelectTab(1)
        Me.Close()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        ' Resets the paging state so a new preview starts at the first grid row with sequence
        ' number 1.
        sira = 1
        satir = 1
        dgsatirno = 0
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim fmt As New StringFormat()
        fmt.Alignment = StringAlignment.Center
        Dim fontbaslik As New Font("Arial", 12, FontStyle.Bold)
        Dim fontsutunadi As New Font("Arial", 10, FontStyle.Bold)
        Dim fontsatir As New Font("Arial", 9, FontStyle.Regular)
        Dim ust As Integer
        ' The title rectangle spans the full paper width, so the centered title sits in the middle
        ' of the page.
        Dim rect As New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString("Öğretmen Ödenecek Listesi" & " (" & Today & ")", fontbaslik, Brushes.Black, rect, fmt)
        e.Graphics.DrawLine(Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)
        fmt.Alignment = StringAlignment.Center
        ust = 70
        Dim sol As Integer
        Dim yukseklik As Integer = 18
        Dim Rectangle1 As Rectangle
        Dim Rectangle2 As Rectangle
        Dim Rectangle3 As Rectangle
        Dim Rectangle4 As Rectangle
        Dim Rectangle5 As Rectangle
        sol = 50
        ' The header cells are laid out left to right from x = 50 with widths 40, 210, 150, 120
        ' and 165. Data rows reuse these same rectangles by moving only X and Y.
        Rectangle1 = New Rectangle(sol, ust, 40, yukseklik)
        e.Graphics.DrawString("Sıra", fontsutunadi, Brushes.Black, Rectangle1, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle1)
        sol = sol + 40

        Rectangle2 = New Rectangle(sol, ust, 210, yukseklik)
        e.Graphics.DrawString("Öğretmen Adı Soyadı", fontsutunadi, Brushes.Black, Rectangle2, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle2)
        sol = sol + 210

        Rectangle3 = New Rectangle(sol, ust, 150, yukseklik)
        e.Graphics.DrawString("Branşı", fontsutunadi, Brushes.Black, Rectangle3, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle3)
        sol = sol + 150

        Rectangle4 = New Rectangle(sol, ust, 120, yukseklik)
        e.Graphics.DrawString("Telefonu", fontsutunadi, Brushes.Black, Rectangle4, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
        sol = sol + 120

        Rectangle5 = New Rectangle(sol, ust, 165, yukseklik)
        e.Graphics.DrawString("Ödenecek", fontsutunadi, Brushes.Black, Rectangle5, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
        sol = sol + 165

        ust += yukseklik
        Dim toplam As Double = 0
        Dim sayac4 As Integer
        ' Starts at dgsatirno, so a continuation page picks up after the last row drawn on the
        ' previous page.
        For sayac4 = dgsatirno To DataGridView3.RowCount - 1
            ' Rows whose balance is 0 are skipped; these are the rows hidden on load.
            If CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", "")) <> 0 Then
                sol = 50
                Rectangle1.X = sol
                Rectangle1.Y = ust
                e.Graphics.DrawRectangle(Pens.Black, Rectangle1)
                e.Graphics.DrawString(sira, fontsatir, Brushes.Black, Rectangle1, fmt)
                sol = sol + 40

                Rectangle2.X = sol
                Rectangle2.Y = ust
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(1).Value.ToString, fontsatir, Brushes.Black, Rectangle2, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle2)
                sol = sol + 210

                Rectangle3.X = sol
                Rectangle3.Y = ust
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(2).Value.ToString, fontsatir, Brushes.Black, Rectangle3, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle3)
                sol = sol + 150

                Rectangle4.X = sol
                Rectangle4.Y = ust
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(3).Value.ToString, fontsatir, Brushes.Black, Rectangle4, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
                sol = sol + 120

                Rectangle5.X = sol
                Rectangle5.Y = ust
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(4).Value.ToString, fontsatir, Brushes.Black, Rectangle5, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
                sol = sol + 165

                sira += 1

                ust += yukseklik
                ' The next page starts at the grid row after the last one drawn.
                dgsatirno = sayac4 + 1
                satir = satir + 1
                ' satir starts at 1 and rises after each drawn row, so a page ends after 57 data
                ' rows. Setting HasMorePages and exiting makes the framework raise PrintPage again
                ' for the next page.
                If satir = 58 Then
                    e.HasMorePages = True
                    satir = 1
                    fontbaslik.Dispose() : fontsutunadi.Dispose() : fontsatir.Dispose() : fmt.Dispose()
                    Exit Sub
                Else
                    e.HasMorePages = False
                End If
            End If
        Next

        ' The total is summed over all non-zero rows of the whole grid, not only this page. It is
        ' drawn only on the page where the row loop runs to the end.
        For sayac4 = 0 To DataGridView3.RowCount - 1
            If CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", "")) <> 0 Then
                toplam = toplam + CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", ""))
            End If
        Next
        ' After a full row (or the header), sol is 50+40+210+150+120+165 = 735; minus 285 gives
        ' 450, the Telefonu column's x, so the label sits under Telefonu and the sum under
        ' Ödenecek.
        sol = sol - 285
        Rectangle4.X = sol
        Rectangle4.Y = ust
        e.Graphics.DrawString("Toplam: ", fontsutunadi, Brushes.Black, Rectangle4, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
        sol = sol + 120
        Rectangle5.X = sol
        Rectangle5.Y = ust
        e.Graphics.DrawString(toplam & " TL", fontsutunadi, Brushes.Black, Rectangle5, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
        ' Resetting here means printing again from the preview window starts from the first row
        ' once more.
        sira = 1
        satir = 1
        dgsatirno = 0
        fontbaslik.Dispose() : fontsutunadi.Dispose() : fontsatir.Dispose() : fmt.Dispose()
    End Sub
End Class
