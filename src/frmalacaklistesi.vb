' Builds a list of what each student still owes. On load it reads every student from tblogrenci
' into the grid. For each row it subtracts the student's summed payments in tblodeme from their
' summed course fees in tblalinandersler and writes the difference into column 4. Zero balances
' are hidden, the grid is sorted by amount descending, and each amount gets a " TL" suffix.
' Double-clicking a visible row opens that student in frmogrenci. The print button previews a
' paged table whose position is carried between PrintPage calls by the fields sira, satir and
' dgsatirno.
Imports System.Data.OleDb

Public Class frmalacaklistesi


    ''' <summary>
    ''' One connection serves both commands and dr is reused for every query, so the code closes
    ''' each reader before the next ExecuteReader on the same connection.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    Private Sub frmalacaklistesi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens data.mdb through the Jet OLE DB provider, with the file path relative to the
        ' working directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"
        Dim cmd As New OleDbCommand
        Dim cmd1 As New OleDbCommand
        cmd.Connection = conn
        cmd1.Connection = conn
        conn.Open()

        cmd.CommandText = "select* from tblogrenci"
        dr = cmd.ExecuteReader
        Do While dr.Read
            ' Grid columns are: 0 student number, 1 name and surname joined by a space, 2 student
            ' phone, 3 parent phone, 4 balance (left empty here and filled below), 5 parent name,
            ' 6 class. The print code and the double-click handler rely on these indexes.
            DataGridView3.Rows.Add(dr.Item("alnono"), dr.Item("alnogrenciadi") & " " & dr.Item("alnogrencisoyadi"), dr.Item("alntel"), dr.Item("alnvelitel"), "", dr.Item("alnvelisi"), dr.Item("alnsinifi"))

        Loop
        dr.Close()

        For sayac As Integer = 0 To DataGridView3.RowCount - 1
            Dim toplamders, toplamodeme As Double
            cmd1.Parameters.Clear()
            ' The ? placeholder is positional in OleDb, so the name given to AddWithValue does not
            ' matter. Clear is needed because cmd1 is reused for both queries of every row.
            cmd1.CommandText = "select sum(alndersucreti) as toplam from tblalinandersler where alnogrencino=?"
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader
            dr.Read()
            Try
                ' SUM over no matching rows still returns one row, holding DBNull. Converting that
                ' to Double throws, and the Catch turns it into 0.
                toplamders = dr.Item("toplam") 'yapılan ders toplamları
            Catch ex As Exception
                toplamders = 0 'hiç ders yoksa 0 atıyor
            End Try

            dr.Close()

            cmd1.Parameters.Clear()
            cmd1.CommandText = "select sum(alntutar) as alinan from tblodeme where alnogrencinumara=?"
            cmd1.Parameters.AddWithValue("?", DataGridView3.Rows(sayac).Cells(0).Value.ToString)
            dr = cmd1.ExecuteReader
            dr.Read()
            Try
                toplamodeme = dr.Item("alinan")  'öğrencinin yaptığı ödemeler toplamı
            Catch ex As Exception
                toplamodeme = 0 ' hiç yapılmamışsa 0 atıyor
            End Try
            dr.Close()

            ' Example: fees summing to 1500 and payments to 1000 give 500. An overpaid student
            ' gets a negative value, which stays visible and sorts to the bottom.
            DataGridView3.Rows(sayac).Cells(4).Value = toplamders - toplamodeme  ' aradaki fark alacak miktarı

            If toplamders - toplamodeme = 0 Then DataGridView3.Rows(sayac).Visible = False ' alacak 0 ise liste gösterilmiyor
        Next
        conn.Close()
        ' alacak miktarına göre büyükten küçüğe sıralama
        DataGridView3.Sort(DataGridView3.Columns(4), System.ComponentModel.ListSortDirection.Descending)
        '-------------
        For sayac2 As Integer = 0 To DataGridView3.RowCount - 1
            ' The suffix is added only after the sort, so the sort compared numeric values. From
            ' here on column 4 holds text, which the print code strips back with Replace.
            DataGridView3.Rows(sayac2).Cells(4).Value = DataGridView3.Rows(sayac2).Cells(4).Value & " TL"
        Next
        If DataGridView3.RowCount > 0 Then DataGridView3.Rows(0).Selected = False ' selection a ilk satır koyuluyor bunu engellemek için 
        '------

    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellDoubleClick

        ' Hidden zero-balance rows still count in RowCount, so the loop below checks visibility to
        ' block opening a student when no row is shown.
        If DataGridView3.RowCount = 0 Then Exit Sub
        'visible şartı sağlanıyor. Artık hepsi görünmezse event gerçekleşmiyor
        Dim sayac As Integer = 0
        For sayac5 As Integer = 0 To DataGridView3.RowCount - 1
            If DataGridView3.Rows(sayac5).Visible = True Then sayac = sayac + 1
        Next
        If sayac = 0 Then Exit Sub
        '-------------------------------------

        frmogrenci.MdiParent = Form1
        frmogrenci.Show()
        ' The student number is written into frmogrenci's label before its loader methods run in
        ' the order below. Then the tab at index 2 is selected and this list closes.
        frmogrenci.lblogrencino.Text = DataGridView3.CurrentRow.Cells(0).Value.ToString
        frmogrenci.bilgigetir()

        frmogrenci.btnkaydet.Enabled = False
        frmogrenci.alinacakdersler()
        frmogrenci.alinandersler()
        frmogrenci.dersler()
        frmogrenci.odemelistele()
        frmogrenci.hesapla()
        frmogrenci.TabControl1.SelectTab(2)
        Me.Close()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        ' PrintPage carries these counters across pages and resets them only after the final page,
        ' so they are set again here before a new preview.
        sira = 1
        satir = 1
        dgsatirno = 0
        PrintPreviewDialog1.Document = PrintDocument1
        ' The preview window fills the screen and shows the page at 100 percent zoom.
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' sira is the printed sequence number, dgsatirno the grid row where the next page resumes, and
    ''' satir the row count on the current page; all three persist between PrintPage events.
    ''' </summary>
    Dim sira As Integer = 1
    Dim dgsatirno As Integer = 0

    Dim satir As Integer = 1
    ''' <summary>
    ''' Each call draws one page: a title with today's date, a rule at y 60, the header row at y 70,
    ''' then 18-pixel rows starting from dgsatirno. The totals row is drawn only on the page where
    ''' the loop reaches the end of the grid.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim MyStringFormat As New StringFormat()
        With MyStringFormat
            .Alignment = StringAlignment.Center
        End With

        Dim myfont As New Font("Arial", 12, FontStyle.Bold)
        Dim myfont2 As New Font("Arial", 10, FontStyle.Bold)
        Dim myfont3 As New Font("Arial", 9, FontStyle.Regular)
        Dim myfont4 As New Font("Arial", 8, FontStyle.Regular)
        'yazdırma
        Dim myRec As Rectangle

        myRec = New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString("Öğrenci Alacak Listesi (" & Today & ")", myfont, Brushes.Black, myRec, MyStringFormat)

        e.Graphics.DrawLine(Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)

        With MyStringFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With
        'tablonun ilk kısmı -------------------------------------
        Dim y As Integer = 70
        Dim x As Integer = 15
        Dim yukseklik As Integer = 18 ' kutuların yüksekliği
        Dim yAsilarti As Integer = 18 ' y aşağı doğru olması için her defada 18 artış olması gerekiyor 

        ' Column widths are 40, 180, 90, 120, 165, 120 and 80 starting from x 15, so the table
        ' spans x 15 to 810. The row and totals code reuses these rectangles by moving their X and
        ' Y.
        Dim myRectSIRA As New Rectangle(x, y, 40, yukseklik)
        e.Graphics.DrawString("Sıra", myfont2, Brushes.Black, myRectSIRA, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectSIRA)
        x = x + 40

        Dim myRectİSİM As New Rectangle(x, y, 180, yukseklik)
        e.Graphics.DrawString("Öğrenci Adı Soyadı", myfont2, Brushes.Black, myRectİSİM, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectİSİM)
        x = x + 180

        Dim myRectSINIF As New Rectangle(x, y, 90, yukseklik)
        e.Graphics.DrawString("Sınıfı", myfont2, Brushes.Black, myRectSINIF, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectSINIF)
        x = x + 90

        Dim myRecttel As New Rectangle(x, y, 120, yukseklik)
        e.Graphics.DrawString("Öğrenci Tel.", myfont2, Brushes.Black, myRecttel, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRecttel)
        x = x + 120

        Dim myRectVELI As New Rectangle(x, y, 165, yukseklik)
        e.Graphics.DrawString("Velisi", myfont2, Brushes.Black, myRectVELI, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectVELI)
        x = x + 165

        Dim myRectVELITEL As New Rectangle(x, y, 120, yukseklik)
        e.Graphics.DrawString("Veli Tel.", myfont2, Brushes.Black, myRectVELITEL, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectVELITEL)
        x = x + 120

        Dim myRectALACAK As New Rectangle(x, y, 80, yukseklik)
        e.Graphics.DrawString("Alacak", myfont2, Brushes.Black, myRectALACAK, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectALACAK)
        x = x + 80
        ' ------------------------------
        y = y + yAsilarti

        Dim toplam As Double = 0
        For sayac As Integer = dgsatirno To DataGridView3.RowCount - 1
            ' Rows are filtered by a nonzero amount rather than by visibility. Stripping " TL"
            ' leaves text such as "500", which VB converts for the comparison with 0.
            If Replace(DataGridView3.Rows(sayac).Cells(4).Value, " TL", "") <> 0 Then

                ' SIRA KUTUSU--------------------
                x = 15
                myRectSIRA.X = x
                myRectSIRA.Y = y

                e.Graphics.DrawRectangle(Pens.Black, myRectSIRA)
                e.Graphics.DrawString(sira, myfont3, Brushes.Black, myRectSIRA, MyStringFormat)
                x = x + 40

                ' ÖĞRENCİ ADI KUTUSU---------------------
                myRectİSİM.X = x
                myRectİSİM.Y = y

                ' The printed column order differs from the grid: name (1), class (6), student
                ' phone (2), parent (5), parent phone (3), amount (4).
                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(1).Value.ToString, myfont4, Brushes.Black, myRectİSİM, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRectİSİM)
                x = x + 180

                'Sınıfı---------------------
                myRectSINIF.X = x
                myRectSINIF.Y = y

                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(6).Value.ToString, myfont4, Brushes.Black, myRectSINIF, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRectSINIF)
                x = x + 90

                ' Öğrenci Tel---------------------
                myRecttel.X = x
                myRecttel.Y = y

                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(2).Value.ToString, myfont4, Brushes.Black, myRecttel, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRecttel)
                x = x + 120
                'Veli İsmi
                myRectVELI.X = x
                myRectVELI.Y = y

                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(5).Value.ToString, myfont4, Brushes.Black, myRectVELI, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRectVELI)
                x = x + 165
                'Veli Tel---------------------
                myRectVELITEL.X = x
                myRectVELITEL.Y = y

                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(3).Value.ToString, myfont4, Brushes.Black, myRectVELITEL, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRectVELITEL)
                x = x + 120

                ' ALACAK KUTUSU---------------------
                myRectALACAK.X = x
                myRectALACAK.Y = y

                e.Graphics.DrawString(DataGridView3.Rows(sayac).Cells(4).Value.ToString, myfont4, Brushes.Black, myRectALACAK, MyStringFormat)
                e.Graphics.DrawRectangle(Pens.Black, myRectALACAK)
                x = x + 80
                ' ----------------
                ' GRID SATIR KONTROLÜ KISMI-------------------------------------
                sira = sira + 1
                y = y + yAsilarti
                dgsatirno = sayac + 1
                satir = satir + 1
                ' satir starts at 1 and rises after each printed row, so a page break comes after
                ' 57 rows. dgsatirno already points past the last printed row, so the next
                ' PrintPage resumes there, while sira keeps counting across pages.
                If satir = 58 Then
                    e.HasMorePages = True
                    satir = 1
                    myfont.Dispose() : myfont2.Dispose() : myfont3.Dispose() : myfont4.Dispose() : MyStringFormat.Dispose()
                    Exit Sub
                End If
                ' A row that does not end a page sets HasMorePages back to False, so the document
                ' ends after this page once the loop finishes.
                e.HasMorePages = False
            End If
        Next
        '-----------------------------------------------------------------

        'toplam kısmı -----------------------------------------------
        For sayac2 As Integer = 0 To DataGridView3.RowCount - 1
            ' The total adds every nonzero amount in the grid, not only the rows on this page, so
            ' the final page shows the grand total.
            If Replace(DataGridView3.Rows(sayac2).Cells(4).Value, " TL", "") <> 0 Then toplam = toplam + Replace(DataGridView3.Rows(sayac2).Cells(4).Value, " TL", "")
        Next
        ' x is 810 after the last column. Subtracting 200 gives 610, the left edge of the parent
        ' phone column, and adding 120 gives 730, the amount column, so the label and the total
        ' line up under those columns.
        x = x - 200
        myRectVELITEL.X = x
        myRectVELITEL.Y = y
        e.Graphics.DrawString("Toplam: ", myfont2, Brushes.Black, myRectVELITEL, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectVELITEL)
        x = x + 120

        myRectALACAK.X = x
        myRectALACAK.Y = y
        e.Graphics.DrawString(toplam & " TL", myfont2, Brushes.Black, myRectALACAK, MyStringFormat)
        e.Graphics.DrawRectangle(Pens.Black, myRectALACAK)

        ' Resetting after the final page lets a later print from the preview dialog start again
        ' from the first row with numbering at 1.
        sira = 1
        satir = 1
        dgsatirno = 0
        myfont.Dispose() : myfont2.Dispose() : myfont3.Dispose() : myfont4.Dispose() : MyStringFormat.Dispose()
        '-----------------------------------------------------------------------------------------
    End Sub
End Class
