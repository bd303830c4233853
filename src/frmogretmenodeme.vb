Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView
Imports System.ComponentModel

Public Class frmogretmenodeme
    Dim conn As New OleDb.OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' sira is the printed row number, dgsatirno the grid index to resume from, and satir the row
    ''' count on the current page.
    ''' </summary>
    Dim sira As Integer = 1
    Dim dgsatirno As Integer = 0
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
            DataGridView3.Rows.Add(dr("alnogretmenid"), dr("alnadi") & " " & dr("alnsoyadi"), dr("alnbransi"), dr("alntel"))
        Loop
        ' conn is reused for the next ExecuteReader, which needs this reader closed first.
        dr.Close()
        Dim sayac As Integer
        Dim t As Double = 0
        Dim t1 As Double = 0
        For sayac = 0 To DataGridView3.RowCount - 1
            t1 = 0
            t = 0
            ' OLE DB parameters are positional, so the "?" name is ignored and only the order
            ' counts.
            cmd1.CommandText = "select sum(alnogretmene) as toplam from tblalinandersler where alnogretmenid=?"
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader()
            dr.Read()

            ' SUM over no matching rows yields DBNull, which CDbl rejects, so a teacher with no
            ' lessons counts as 0.
            Try
                t1 = CDbl(dr.Item("toplam"))
            Catch ex As Exception
                t1 = 0
            End Try
            dr.Close()
            cmd1.CommandText = "select sum(alntutar) as alinan from tblogretmenodeme where alnogretmenid=?"
            cmd1.Parameters.Clear()
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader()
            dr.Read()
            Try
                t = CDbl(dr.Item("alinan"))
            Catch ex As Exception
                t = 0
            End Try
            dr.Close()
            DataGridView3.Rows(sayac).Cells(4).Value = t1 - t
            ' Settled teachers stay in the grid but are hidden.
            If t1 - t = 0 Then
                DataGridView3.Rows(sayac).Visible = False
            End If
        Next
        conn.Close()
        ' Sorts while column 4 still holds Double values; once " TL" is appended below, the cells
        ' become strings and would sort as text.
        DataGridView3.Sort(DataGridView3.Columns(4), System.ComponentModel.ListSortDirection.Descending)
        Dim sayac1 As Integer
        For sayac1 = 0 To DataGridView3.RowCount - 1
            ' From here on column 4 is text; the print code strips " TL" to read the number back.
            DataGridView3.Rows(sayac1).Cells(4).Value = DataGridView3.Rows(sayac1).Cells(4).Value & " TL"
        Next
        If DataGridView3.RowCount > 0 Then
            ' Clears the selection the grid puts on the first row after loading.
            DataGridView3.Rows(0).Selected = False
        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellDoubleClick
        If DataGridView3.RowCount = 0 Then Exit Sub
        Dim secsay As Integer = 0
        Dim sayac As Integer
        For sayac = 0 To DataGridView3.RowCount - 1
            If DataGridView3.Rows(sayac).Visible = True Then secsay += 1
        Next
        ' secsay counts visible rows; if every teacher is settled there is nothing to open, since
        ' CurrentRow could be a hidden one.
        If secsay = 0 Then Exit Sub
        frmogretmen.MdiParent = Form1
        frmogretmen.Show()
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
        ' Reset before each preview so printing starts from the first row and page.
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
        Dim font8b As New Font("Arial", 12, FontStyle.Bold)
        Dim fontb As New Font("Arial", 10, FontStyle.Bold)
        Dim font8 As New Font("Arial", 9, FontStyle.Regular)
        Dim wpic As Integer
        Dim rect As New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString("Öğretmen Ödenecek Listesi" & " (" & Today & ")", font8b, Brushes.Black, rect, fmt)
        e.Graphics.DrawLine(Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)
        fmt.Alignment = StringAlignment.Center
        wpic = 70
        Dim ust As Integer
        Dim yukseklik As Integer = 18
        Dim Rectangle1 As Rectangle
        Dim Rectangle2 As Rectangle
        Dim Rectangle3 As Rectangle
        Dim Rectangle4 As Rectangle
        Dim Rectangle5 As Rectangle
        ust = 50
        ' Column widths 40, 210, 150, 120 and 165 start at x=50, so the table spans x 50 to 735;
        ' the data rows reuse these rectangles.
        Rectangle1 = New Rectangle(ust, wpic, 40, yukseklik)
        e.Graphics.DrawString("Sıra", fontb, Brushes.Black, Rectangle1, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle1)
        ust = ust + 40

        Rectangle2 = New Rectangle(ust, wpic, 210, yukseklik)
        e.Graphics.DrawString("Öğretmen Adı Soyadı", fontb, Brushes.Black, Rectangle2, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle2)
        ust = ust + 210

        Rectangle3 = New Rectangle(ust, wpic, 150, yukseklik)
        e.Graphics.DrawString("Branşı", fontb, Brushes.Black, Rectangle3, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle3)
        ust = ust + 150

        Rectangle4 = New Rectangle(ust, wpic, 120, yukseklik)
        e.Graphics.DrawString("Telefonu", fontb, Brushes.Black, Rectangle4, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
        ust = ust + 120

        Rectangle5 = New Rectangle(ust, wpic, 165, yukseklik)
        e.Graphics.DrawString("Ödenecek", fontb, Brushes.Black, Rectangle5, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
        ust = ust + 165

        wpic += yukseklik
        Dim gelir2 As Double = 0
        Dim sayac4 As Integer
        For sayac4 = dgsatirno To DataGridView3.RowCount - 1
            ' Hidden zero-balance rows are still in the grid and in RowCount, so they are skipped
            ' here by value rather than by Visible.
            If CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", "")) <> 0 Then
                ust = 50
                Rectangle1.X = ust
                Rectangle1.Y = wpic
                e.Graphics.DrawRectangle(Pens.Black, Rectangle1)
                e.Graphics.DrawString(sira, font8, Brushes.Black, Rectangle1, fmt)
                ust = ust + 40

                Rectangle2.X = ust
                Rectangle2.Y = wpic
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(1).Value.ToString, font8, Brushes.Black, Rectangle2, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle2)
                ust = ust + 210

                Rectangle3.X = ust
                Rectangle3.Y = wpic
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(2).Value.ToString, font8, Brushes.Black, Rectangle3, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle3)
                ust = ust + 150

                Rectangle4.X = ust
                Rectangle4.Y = wpic
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(3).Value.ToString, font8, Brushes.Black, Rectangle4, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
                ust = ust + 120

                Rectangle5.X = ust
                Rectangle5.Y = wpic
                e.Graphics.DrawString(DataGridView3.Rows(sayac4).Cells(4).Value.ToString, font8, Brushes.Black, Rectangle5, fmt)
                e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
                ust = ust + 165

                sira += 1

                wpic += yukseklik
                ' The next page starts at the grid row after the last one drawn.
                dgsatirno = sayac4 + 1
                satir = satir + 1
                ' satir starts at 1, so a page break comes after 57 data rows; the next PrintPage
                ' call resumes the loop at dgsatirno.
                If satir = 58 Then
                    e.HasMorePages = True
                    satir = 1
                    font8b.Dispose() : fontb.Dispose() : font8.Dispose() : fmt.Dispose()
                    Exit Sub
                Else
                    e.HasMorePages = False
                End If
            End If
        Next

        ' Only the last page reaches here, and the total covers every nonzero row in the grid, not
        ' just those on this page.
        For sayac4 = 0 To DataGridView3.RowCount - 1
            If CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", "")) <> 0 Then
                gelir2 = gelir2 + CDbl(Replace(DataGridView3.Rows(sayac4).Cells(4).Value, " TL", ""))
            End If
        Next
        ' After a full row (or the header), ust is 50+40+210+150+120+165 = 735; minus 285 gives
        ' 450, the Telefonu column's x, so the label sits under Telefonu and the sum under
        ' Ödenecek.
        ust = ust - 285
        Rectangle4.X = ust
        Rectangle4.Y = wpic
        e.Graphics.DrawString("Toplam: ", fontb, Brushes.Black, Rectangle4, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle4)
        ust = ust + 120
        Rectangle5.X = ust
        Rectangle5.Y = wpic
        e.Graphics.DrawString(gelir2 & " TL", fontb, Brushes.Black, Rectangle5, fmt)
        e.Graphics.DrawRectangle(Pens.Black, Rectangle5)
        ' Counters are reset after the last page because the preview renders the document first
        ' and printing from the dialog runs PrintPage again from the top.
        sira = 1
        satir = 1
        dgsatirno = 0
        font8b.Dispose() : fontb.Dispose() : font8.Dispose() : fmt.Dispose()
    End Sub
End Class
