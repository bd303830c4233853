' Builds two printed reports from the student form's text boxes and grids. PrintDocument1's
' PrintPage handler draws, in a single call, the student's details, per-lesson hour and fee sums
' matched between DataGridView2 and DataGridView3, and the payments in DataGridView1.
' btndersleriyazdir_Click resets the form-level counters dgsatirno, satir and sira, then opens a
' full-screen preview of PrintDocument2. PrintDocument2's handler uses those counters to resume
' its boxed table of DataGridView3 rows on each page. On the last page it prints totals and
' lblistatistik, then resets the counters so the next print starts again at the first row.
Partial Public Class frmogrenci
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim yazdircentered As New StringFormat
        yazdircentered.Alignment = StringAlignment.Center
        Dim alan1 As Rectangle
        Dim alan2 As Rectangle
        Dim alan3 As Rectangle
        Dim alan4 As Rectangle
        Dim alan5 As Rectangle
        Dim aralik As Integer

        Dim fontbaslik As New Font("Arial", 12, FontStyle.Bold)
        Dim fontsutunadi As New Font("Arial", 10, FontStyle.Bold)
        Dim fontsatir As New Font("Arial", 10, FontStyle.Regular)


        ' The title box spans the full default paper width, so centering places the heading in the
        ' middle of the page.
        alan1 = New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString("Öğrenci Bilgi Formu", fontbaslik, Brushes.Black, alan1, yazdircentered)

        e.Graphics.DrawLine(Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)

        ' From here labels and values are left-aligned: labels sit in a 120-wide box at x 30, and
        ' values sit in a box from x 150, one pair every 20 units from y 70 to 250.
        yazdircentered.Alignment = StringAlignment.Near


        alan2 = New Rectangle(30, 70, 120, 20)
        alan3 = New Rectangle(30, 70, 670, 20)

        e.Graphics.DrawString("Adı", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 70
        e.Graphics.DrawString(": " & txtadi.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 90
        e.Graphics.DrawString("Soyadı", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 90
        e.Graphics.DrawString(": " & txtsoyadi.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 110
        e.Graphics.DrawString("Sınıfı", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 110
        e.Graphics.DrawString(": " & cmbsinifi.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 130
        e.Graphics.DrawString("Telefonu", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 130
        e.Graphics.DrawString(": " & txttelefonu.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 150
        e.Graphics.DrawString("Velisi", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 150
        e.Graphics.DrawString(": " & txtvelisi.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 170
        e.Graphics.DrawString("Veli Telefonu", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 170
        e.Graphics.DrawString(": " & txtvelitelefonu.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 190
        e.Graphics.DrawString("Adresi", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 190
        e.Graphics.DrawString(": " & txtadresi.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 210
        e.Graphics.DrawString("Hizmet Ücreti", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 210
        e.Graphics.DrawString(": " & txttoplamucret.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 230
        e.Graphics.DrawString("Alınan Ücret", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 230
        e.Graphics.DrawString(": " & txttoplamalinan.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan2.X = 30
        alan2.Y = 250
        e.Graphics.DrawString("Kalan Ücret", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan3.X = 150
        alan3.Y = 250
        e.Graphics.DrawString(": " & txttoplamkalan.Text, fontsatir, Brushes.Black, alan3, yazdircentered)

        alan1.X = 0
        alan1.Y = 300
        yazdircentered.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Verilen Dersler", fontbaslik, Brushes.Black, alan1, yazdircentered)

        ' The rule under the section title spans x 150 to 660, the width of the four lesson
        ' columns SIRA (150), DERS (240), SAAT (390) and ÜCRET (540).
        e.Graphics.DrawLine(Pens.Black, 150, 335, 660, 335)
        yazdircentered.Alignment = StringAlignment.Center
        alan4 = New Rectangle(150, 350, 60, 20)
        e.Graphics.DrawString("SIRA", fontsutunadi, Brushes.Black, alan4, yazdircentered)
        alan2.X = 240
        alan2.Y = 350
        e.Graphics.DrawString("DERS", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan2.X = 390
        alan2.Y = 350
        e.Graphics.DrawString("SAAT", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        alan2.X = 540
        alan2.Y = 350
        e.Graphics.DrawString("ÜCRET", fontsutunadi, Brushes.Black, alan2, yazdircentered)

        aralik = 370

        ' Each DataGridView2 row gives one printed line. Its hour and fee are summed over every
        ' DataGridView3 row whose cells 2 and 3 equal this row's cells 1 and 2, so two matches of
        ' "2 SAAT"/"100 TL" and "1 SAAT"/"50 TL" print "3 Saat" and "150 TL".
        For k = 0 To DataGridView2.RowCount - 1

            alan4.X = 150
            alan4.Y = aralik
            e.Graphics.DrawString(k + 1 & ".", fontsatir, Brushes.Black, alan4, yazdircentered)

            alan2.X = 240
            alan2.Y = aralik
            e.Graphics.DrawString(DataGridView2.Rows(k).Cells(1).Value, fontsatir, Brushes.Black, alan2, yazdircentered)

            ' The totals restart for every lesson row, so a row with no matches prints "0 Saat"
            ' and "0 TL".
            Dim saat As Double = 0
            Dim ucret As Double = 0
            For l = 0 To DataGridView3.RowCount - 1

                If DataGridView2.Rows(k).Cells(1).Value = DataGridView3.Rows(l).Cells(2).Value And DataGridView2.Rows(k).Cells(2).Value = DataGridView3.Rows(l).Cells(3).Value Then

                    ' The " SAAT" suffix is removed and the remainder converted implicitly, keeping
                    ' fractions as the second report does. For example, "1,5 SAAT" adds 1.5.
                    saat += Replace(DataGridView3.Rows(l).Cells(4).Value, " SAAT", "")
                    ucret += Replace(DataGridView3.Rows(l).Cells(5).Value, " TL", "")

                End If

            Next

            alan2.X = 390
            alan2.Y = aralik
            e.Graphics.DrawString(saat & " Saat", fontsatir, Brushes.Black, alan2, yazdircentered)

            alan2.X = 540
            alan2.Y = aralik
            e.Graphics.DrawString(ucret & " TL", fontsatir, Brushes.Black, alan2, yazdircentered)

            ' Rows advance 20 units with no page-break check; this handler never sets
            ' HasMorePages, so it produces one page.
            aralik = aralik + 20

        Next

        ' Offsets below the last lesson row: with 3 lesson rows aralik is 430, giving the title at
        ' 480, the rule at 515, the header at 530 and the first payment at 550.
        aralik = aralik + 50

        alan1.X = 0
        alan1.Y = aralik
        yazdircentered.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Alınan Ödemeler", fontbaslik, Brushes.Black, alan1, yazdircentered)

        aralik = aralik + 35
        e.Graphics.DrawLine(Pens.Black, 150, aralik, 660, aralik)

        aralik = aralik + 15

        alan4.X = 150
        alan4.Y = aralik
        e.Graphics.DrawString("SIRA", fontsutunadi, Brushes.Black, alan4, yazdircentered)

        alan2.X = 240
        alan2.Y = aralik
        e.Graphics.DrawString("TARİH", fontsutunadi, Brushes.Black, alan2, yazdircentered)

        alan2.X = 390
        alan2.Y = aralik
        e.Graphics.DrawString("TUTAR", fontsutunadi, Brushes.Black, alan2, yazdircentered)

        alan2.X = 540
        alan2.Y = aralik
        e.Graphics.DrawString("AÇIKLAMA", fontsutunadi, Brushes.Black, alan2, yazdircentered)

        aralik = aralik + 20

        ' The alignment is set back to Center on every pass because the description cell at the
        ' end of the previous pass switched it to Near.
        For m = 0 To DataGridView1.RowCount - 1

            yazdircentered.Alignment = StringAlignment.Center
            alan4.X = 150
            alan4.Y = aralik
            e.Graphics.DrawString(m + 1 & ".", fontsatir, Brushes.Black, alan4, yazdircentered)

            alan2.X = 240
            alan2.Y = aralik
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(1).Value, fontsatir, Brushes.Black, alan2, yazdircentered)

            alan2.X = 390
            alan2.Y = aralik
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(2).Value, fontsatir, Brushes.Black, alan2, yazdircentered)

            yazdircentered.Alignment = StringAlignment.Near
            ' The description gets a 300-wide left-aligned box from x 540, wider than the 120-wide
            ' column boxes, so longer text fits.
            alan5 = New Rectangle(540, aralik, 300, 20)
            e.Graphics.DrawString(DataGridView1.Rows(m).Cells(3).Value, fontsatir, Brushes.Black, alan5, yazdircentered)

            aralik = aralik + 20

        Next
        ' The fonts and StringFormat are created anew on every PrintPage call, so they are
        ' released here before returning.
        fontbaslik.Dispose() : fontsutunadi.Dispose() : fontsatir.Dispose() : yazdircentered.Dispose()

    End Sub

    Private Sub btndersleriyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndersleriyazdir.Click

        ' These counters carry PrintDocument2's position between pages. Resetting them first makes
        ' the preview start at the first DataGridView3 row with numbering from 1.
        dgsatirno = 0
        satir = 1
        sira = 1

        PrintPreviewDialog1.Document = PrintDocument2
        ' The preview window takes the full screen size, and Zoom 1 shows the page at 100 percent.
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()

    End Sub
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        Dim yazdircentered As New StringFormat
        yazdircentered.Alignment = StringAlignment.Center
        Dim alan1 As Rectangle
        Dim alan2 As Rectangle
        Dim alan3 As Rectangle
        Dim alan4 As Rectangle
        Dim alan5 As Rectangle
        Dim alan6 As Rectangle
        Dim alan7 As Rectangle
        Dim alan8 As Rectangle
        Dim alan9 As Rectangle
        Dim sol As Integer
        Dim ust As Integer
        Dim yukseklik As Integer
        Dim saatsayisi As Double
        Dim toplamucret As Double
        Dim toplanankomisyon As Double
        Dim toplankurumoran As Double

        Dim fontbaslik As New Font("Arial", 12, FontStyle.Bold)
        Dim fontsutunadi As New Font("Arial", 10, FontStyle.Bold)
        Dim fontsatir As New Font("Arial", 9, FontStyle.Regular)


        ' The title box width comes from PrintDocument1's default paper size. The date from Today
        ' is concatenated with the current culture's formatting.
        alan1 = New Rectangle(0, 30, PrintDocument1.DefaultPageSettings.PaperSize.Width, PrintDocument1.DefaultPageSettings.PaperSize.Height)
        e.Graphics.DrawString(txtadi.Text & " " & txtsoyadi.Text & " Adlı Öğrenciye Yapılan Dersler (" & Today & ")", fontbaslik, Brushes.Black, alan1, yazdircentered)

        e.Graphics.DrawLine(Pens.Black, 0, 60, PrintDocument1.DefaultPageSettings.PaperSize.Width, 60)

        yazdircentered.Alignment = StringAlignment.Center

        ' The table starts at x 15 and y 70. Column widths are 40, 120, 120, 180, 80, 80, 90 and
        ' 90, so every row ends at x 815.
        ust = 70
        sol = 15
        yukseklik = 18
        alan1 = New Rectangle(sol, ust, 40, yukseklik)

        e.Graphics.DrawString("Sıra", fontsutunadi, Brushes.Black, alan1, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan1)
        sol = sol + 40

        alan2 = New Rectangle(sol, ust, 120, yukseklik)

        e.Graphics.DrawString("Tarih", fontsutunadi, Brushes.Black, alan2, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan2)
        sol = sol + 120

        alan3 = New Rectangle(sol, ust, 120, yukseklik)

        e.Graphics.DrawString("Ders", fontsutunadi, Brushes.Black, alan3, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan3)
        sol = sol + 120

        alan4 = New Rectangle(sol, ust, 180, yukseklik)

        e.Graphics.DrawString("Öğretmen", fontsutunadi, Brushes.Black, alan4, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan4)
        sol = sol + 180

        alan5 = New Rectangle(sol, ust, 80, yukseklik)

        e.Graphics.DrawString("Saat", fontsutunadi, Brushes.Black, alan5, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan5)
        sol = sol + 80

        alan6 = New Rectangle(sol, ust, 80, yukseklik)

        e.Graphics.DrawString("Ücret", fontsutunadi, Brushes.Black, alan6, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan6)
        sol = sol + 80

        alan9 = New Rectangle(sol, ust, 90, yukseklik)
        e.Graphics.DrawString("Öğretmene", fontsutunadi, Brushes.Black, alan9, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan9)
        sol = sol + 90

        alan8 = New Rectangle(sol, ust, 90, yukseklik)

        e.Graphics.DrawString("Kuruma", fontsutunadi, Brushes.Black, alan8, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan8)
        sol = sol + 90

        ust = ust + yukseklik

        toplamucret = 0
        toplanankomisyon = 0
        toplankurumoran = 0
        saatsayisi = 0

        ' The loop starts at dgsatirno rather than 0, so each new PrintPage call continues where
        ' the previous page stopped.
        For i = dgsatirno To DataGridView3.RowCount - 1

            sol = 15
            alan1 = New Rectangle(sol, ust, 40, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan1)
            ' sira is only reset by the click handler and after the totals, so numbering runs on
            ' across pages instead of restarting.
            e.Graphics.DrawString(sira, fontsatir, Brushes.Black, alan1, yazdircentered)
            sol = sol + 40


            alan2 = New Rectangle(sol, ust, 120, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan2)
            ' ToString is called on each of cells 1 to 7, so every DataGridView3 row must hold a
            ' value in all of them.
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(1).Value.ToString(), fontsatir, Brushes.Black, alan2, yazdircentered)
            sol = sol + 120


            alan3 = New Rectangle(sol, ust, 120, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan3)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(2).Value.ToString(), fontsatir, Brushes.Black, alan3, yazdircentered)
            sol = sol + 120


            alan4 = New Rectangle(sol, ust, 180, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan4)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(3).Value.ToString(), fontsatir, Brushes.Black, alan4, yazdircentered)
            sol = sol + 180


            alan5 = New Rectangle(sol, ust, 80, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan5)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(4).Value.ToString(), fontsatir, Brushes.Black, alan5, yazdircentered)
            sol = sol + 80

            alan6 = New Rectangle(sol, ust, 80, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan6)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(5).Value.ToString(), fontsatir, Brushes.Black, alan6, yazdircentered)
            sol = sol + 80

            alan9 = New Rectangle(sol, ust, 90, 18)
            e.Graphics.DrawRectangle(Pens.Black, alan9)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(6).Value.ToString(), fontsatir, Brushes.Black, alan9, yazdircentered)
            sol = sol + 90

            alan8 = New Rectangle(sol, ust, 90, 18)

            e.Graphics.DrawRectangle(Pens.Black, alan8)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(7).Value.ToString(), fontsatir, Brushes.Black, alan8, yazdircentered)
            sol = sol + 90


            ' satir counts rows on the current page, while dgsatirno counts rows printed in the
            ' whole document.
            sira += 1
            ust = ust + 18
            dgsatirno += 1
            satir += 1

            ' satir starts at 1, so it reaches 58 after 57 rows. For 120 rows, page 1 prints rows
            ' 0–56, page 2 prints 57–113, and page 3 prints 114–119 plus the totals. If the row
            ' count is an exact multiple of 57, the totals land on an extra page holding only the
            ' header.
            If satir = 58 Then

                e.HasMorePages = True
                satir = 1
                ' Exit Sub skips the disposal at the end, so the drawing resources are released
                ' here as well.
                fontbaslik.Dispose() : fontsutunadi.Dispose() : fontsatir.Dispose() : yazdircentered.Dispose()
                Exit Sub

            Else

                e.HasMorePages = False

            End If

        Next

        ' This code is reached only on the last page. The totals cover every DataGridView3 row,
        ' not just the rows on this page, and parse each value after removing its unit suffix.
        For i = 0 To DataGridView3.RowCount - 1

            saatsayisi += Replace(DataGridView3.Rows(i).Cells(4).Value, " SAAT", "")
            toplamucret += Replace(DataGridView3.Rows(i).Cells(5).Value, " TL", "")
            toplanankomisyon += Replace(DataGridView3.Rows(i).Cells(6).Value, " TL", "")
            toplankurumoran += Replace(DataGridView3.Rows(i).Cells(7).Value, " TL", "")
        Next

        ' sol is 815 at this point whichever loop ran last, so 815 − 520 = 295 puts "Toplam:"
        ' under the 180-wide teacher column. The sums then line up under the hour, fee and last
        ' two columns.
        sol = sol - 520
        alan4 = New Rectangle(sol, ust, 180, 18)
        e.Graphics.DrawString("Toplam: ", fontsutunadi, Brushes.Black, alan4, yazdircentered)
        e.Graphics.DrawRectangle(Pens.Black, alan4)
        sol = sol + 180

        alan5 = New Rectangle(sol, ust, 80, 18)
        e.Graphics.DrawRectangle(Pens.Black, alan5)
        e.Graphics.DrawString(saatsayisi & " SAAT", fontsutunadi, Brushes.Black, alan5, yazdircentered)
        sol = sol + 80

        alan6 = New Rectangle(sol, ust, 80, 18)
        e.Graphics.DrawRectangle(Pens.Black, alan6)
        e.Graphics.DrawString(toplamucret & " TL", fontsutunadi, Brushes.Black, alan6, yazdircentered)
        sol = sol + 80

        alan9 = New Rectangle(sol, ust, 90, 18)
        e.Graphics.DrawRectangle(Pens.Black, alan9)
        e.Graphics.DrawString(toplanankomisyon & " TL", fontsutunadi, Brushes.Black, alan9, yazdircentered)
        sol = sol + 90

        alan8 = New Rectangle(sol, ust, 90, 18)
        e.Graphics.DrawRectangle(Pens.Black, alan8)
        e.Graphics.DrawString(toplankurumoran & " TL", fontsutunadi, Brushes.Black, alan8, yazdircentered)
        sol = sol + 90

        sol = 15
        ' The statistics line sits 10 units below the totals row. Far alignment right-aligns it in
        ' an 800-wide box that ends at x 815, the table's right edge.
        ust = ust + 18 + 10

        yazdircentered.Alignment = StringAlignment.Far
        alan7 = New Rectangle(sol, ust, 800, 18)

        e.Graphics.DrawString(lblistatistik.Text, fontsatir, Brushes.Black, alan7, yazdircentered)
        sol = sol + 800

        ' Resetting the counters after the last page lets printing from the preview, or a later
        ' preview, run the document again from row 0.
        dgsatirno = 0
        satir = 1
        sira = 1
        fontbaslik.Dispose() : fontsutunadi.Dispose() : fontsatir.Dispose() : yazdircentered.Dispose()

    End Sub
End Class
