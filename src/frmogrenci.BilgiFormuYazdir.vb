' Draws a student information sheet, one page per call of PrintDocument3's PrintPage event. Each
' page repeats the same header: student and guardian fields on the left and address and fee fields
' on the right, all read from the form's controls. Below the header, the first page shows a
' payments table built from DataGridView1 beside a lessons table built from DataGridView3. Later
' pages show only the continuation of the lessons table. The form-level fields ilksayfa,
' dgsatirno, satir and sira carry the paging position from one call to the next. They need the
' values 1, 0, 1 and 1 when printing starts, and this handler puts them back to those values after
' the last page.
Partial Public Class frmogrenci
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call redraws the header and the column headings, then continues the lessons rows from
    ''' dgsatirno. Returning with e.HasMorePages set to True makes the print system call this
    ''' handler again for the next page.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage

        ' The zero margins are set on PrintDocument1's settings. Every position below is a fixed
        ' coordinate rather than one taken from the margin bounds.
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Left = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Right = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Top = 0
        PrintDocument1.PrinterSettings.DefaultPageSettings.Margins.Bottom = 0

        ' One StringFormat is shared by every DrawString call. Its Alignment and LineAlignment are
        ' switched between sections, so each section depends on the values the previous section
        ' left behind.
        Dim String_Format As New StringFormat
        String_Format.Alignment = StringAlignment.Center

        ' ust is the running Y position and kenar the running X position. yukseklik is the current
        ' row height: 25 for the title and 18 for everything after it.
        Dim ust As Integer
        ust = 30
        Dim kenar As Integer = 15

        Dim yukseklik As Integer = 25
        Dim yazirect As Rectangle
        String_Format.LineAlignment = StringAlignment.Center

        ' Five fonts are created on every page, and both exit paths dispose of them: the
        ' page-break return and the end of the last page.
        Dim font As New Font("Arial", 12, FontStyle.Bold)
        Dim font1 As New Font("Arial", 10, FontStyle.Bold)
        Dim font2 As New Font("Arial", 10, FontStyle.Regular)
        Dim font3 As New Font("Arial", 8, FontStyle.Regular)
        Dim font4 As New Font("Arial", 8, FontStyle.Bold)

        ' The title is centred across PrintDocument1's paper width, with the current date appended
        ' in parentheses.
        yazirect = New Rectangle(0, ust, PrintDocument1.DefaultPageSettings.PaperSize.Width, yukseklik)
        e.Graphics.DrawString("Öğrenci Bilgi Formu (" & Today & ")", font, Brushes.Black, yazirect, String_Format)
        ' ust becomes 30 + 25 = 55 for the rule under the title, and then 73 for the first field
        ' row.
        ust = ust + yukseklik
        e.Graphics.DrawLine(Pens.Black, 0, ust, PrintDocument1.DefaultPageSettings.PaperSize.Width, ust)
        String_Format.Alignment = StringAlignment.Near

        ' In the left column, each row is a 130-wide bold label at x 15 and a 150-wide value at x
        ' 145. ust advances by 18 per row, so ADI, SOYADI, SINIFI, TELEFONU, VELİSİ and VELİ
        ' TELEFONU land at 73, 91, 109, 127, 145 and 163.
        yukseklik = 18
        ust = ust + yukseklik
        Dim yazirect1 As Rectangle
        yazirect1 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("ADI", font1, Brushes.Black, yazirect1, String_Format)
        kenar = kenar + 130
        Dim yazirect2 As Rectangle
        yazirect2 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & txtadi.Text, font2, Brushes.Black, yazirect2, String_Format)
        kenar = kenar + 150
        ust = ust + yukseklik

        kenar = 15
        Dim yazirect3 As Rectangle
        yazirect3 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("SOYADI", font1, Brushes.Black, yazirect3, String_Format)
        kenar = kenar + 130
        Dim yazirect4 As Rectangle
        yazirect4 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & txtsoyadi.Text, font2, Brushes.Black, yazirect4, String_Format)
        kenar = kenar + 150
        ust = ust + yukseklik


        kenar = 15
        Dim yazirect10 As Rectangle
        yazirect10 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("SINIFI", font1, Brushes.Black, yazirect10, String_Format)
        kenar = kenar + 130
        Dim yazirect11 As Rectangle
        yazirect11 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & cmbsinifi.Text, font2, Brushes.Black, yazirect11, String_Format)
        kenar = kenar + 150
        ust = ust + yukseklik


        kenar = 15
        Dim yazirect5 As Rectangle
        yazirect5 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("TELEFONU", font1, Brushes.Black, yazirect5, String_Format)
        kenar = kenar + 130
        Dim yazirect6 As Rectangle
        yazirect6 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & txttelefonu.Text, font2, Brushes.Black, yazirect6, String_Format)
        kenar = kenar + 150
        ust = ust + yukseklik


        kenar = 15
        Dim yazirect16 As Rectangle
        yazirect16 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("VELİSİ", font1, Brushes.Black, yazirect16, String_Format)
        kenar = kenar + 130
        Dim yazirect17 As Rectangle
        yazirect17 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & txtvelisi.Text, font2, Brushes.Black, yazirect17, String_Format)
        kenar = kenar + 150
        ust = ust + yukseklik


        kenar = 15
        Dim yazirect18 As Rectangle
        yazirect18 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("VELİ TELEFONU", font1, Brushes.Black, yazirect18, String_Format)
        kenar = kenar + 130
        Dim yazirect19 As Rectangle
        yazirect19 = New Rectangle(kenar, ust, 150, yukseklik)
        e.Graphics.DrawString(": " & txtvelitelefonu.Text, font2, Brushes.Black, yazirect19, String_Format)
        kenar = kenar + 150

        ' ust does not advance after VELİ TELEFONU. It is set back to 73 so the right column
        ' starts level with ADI, with labels at x 320 and values at x 450.
        ust = 73
        kenar = 320
        Dim yazirect7 As Rectangle
        yazirect7 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("ADRESİ", font1, Brushes.Black, yazirect7, String_Format)
        kenar = kenar + 130

        ' The address box is 360 wide and three rows tall (54), and top alignment makes a long
        ' address wrap downward from the label line instead of being centred. LineAlignment goes
        ' back to Center right after, so the remaining rows stay vertically centred.
        String_Format.LineAlignment = StringAlignment.Near
        Dim yazirect8 As Rectangle
        yazirect8 = New Rectangle(kenar, ust, 360, yukseklik * 3)
        e.Graphics.DrawString(": " & txtadresi.Text, font2, Brushes.Black, yazirect8, String_Format)
        kenar = kenar + 360
        String_Format.LineAlignment = StringAlignment.Center

        ' ust becomes 73 + 54 = 127. HİZMET ÜCRETİ then lines up with TELEFONU, TOPLAM ALINAN with
        ' VELİSİ (145) and TOPLAM KALAN with VELİ TELEFONU (163).
        ust = ust + yukseklik * 3

        kenar = 320
        Dim yazirect13 As Rectangle
        yazirect13 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("HİZMET ÜCRETİ", font1, Brushes.Black, yazirect13, String_Format)
        kenar = kenar + 130
        Dim yazirect14 As Rectangle
        yazirect14 = New Rectangle(kenar, ust, 360, yukseklik)
        e.Graphics.DrawString(": " & txttoplamucret.Text, font2, Brushes.Black, yazirect14, String_Format)
        kenar = kenar + 360
        ust = ust + yukseklik

        kenar = 320
        Dim yazirect9 As Rectangle
        yazirect9 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("TOPLAM ALINAN", font1, Brushes.Black, yazirect9, String_Format)
        kenar = kenar + 130
        Dim yazirect15 As Rectangle
        yazirect15 = New Rectangle(kenar, ust, 360, yukseklik)
        e.Graphics.DrawString(": " & txttoplamalinan.Text, font2, Brushes.Black, yazirect15, String_Format)
        kenar = kenar + 360
        ust = ust + yukseklik

        kenar = 320
        Dim yazirect20 As Rectangle
        yazirect20 = New Rectangle(kenar, ust, 130, yukseklik)
        e.Graphics.DrawString("TOPLAM KALAN", font1, Brushes.Black, yazirect20, String_Format)
        kenar = kenar + 130
        Dim yazirect21 As Rectangle
        yazirect21 = New Rectangle(kenar, ust, 360, yukseklik)
        ' The remaining balance is drawn in the bold font1, unlike the other field values.
        e.Graphics.DrawString(": " & txttoplamkalan.Text, font1, Brushes.Black, yazirect21, String_Format)
        kenar = kenar + 360

        kenar = 15
        ' Two rows are skipped, so ust becomes 163 + 36 = 199 for the section titles. Center
        ' alignment set here is used by every table cell that follows.
        ust = ust + yukseklik * 2
        String_Format.Alignment = StringAlignment.Center

        Dim yazirect12 As Rectangle
        ' The lessons box is 368 wide, which equals its columns 30 + 80 + 120 + 69 + 69. It runs
        ' from x 15 to x 383.
        yazirect12 = New Rectangle(kenar, ust, 368, yukseklik)
        e.Graphics.DrawString("Öğrencinin Aldığı Dersler", font1, Brushes.Black, yazirect12, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect12)

        kenar = 418

        ' ilksayfa is 1 only on the first page, so the payments title, headings and rows print
        ' there alone. The payments box starts at x 418 and is 388 wide, which equals its columns
        ' 30 + 80 + 70 + 208.
        If ilksayfa = 1 Then
            Dim yazirect44 As Rectangle
            yazirect44 = New Rectangle(kenar, ust, 388, yukseklik)
            e.Graphics.DrawString("Alınan Ödemeler", font1, Brushes.Black, yazirect44, String_Format)
            e.Graphics.DrawRectangle(Pens.Black, yazirect44)
        End If
        kenar = 15
        ' ust becomes 217 for the heading row. The heading rectangles are later reused as data
        ' cells by moving only their X and Y, so their widths set the column widths.
        ust = ust + yukseklik

        Dim yazirect2a As Rectangle
        yazirect2a = New Rectangle(kenar, ust, 30, yukseklik)
        e.Graphics.DrawString("Sr.", font1, Brushes.Black, yazirect2a, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect2a)

        kenar = kenar + 30
        Dim yazirect2b As Rectangle
        yazirect2b = New Rectangle(kenar, ust, 80, yukseklik)
        e.Graphics.DrawString("Tarih", font1, Brushes.Black, yazirect2b, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect2b)

        kenar = kenar + 80
        Dim yazirect2c As Rectangle
        yazirect2c = New Rectangle(kenar, ust, 120, yukseklik)
        e.Graphics.DrawString("Ders", font1, Brushes.Black, yazirect2c, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect2c)

        kenar = kenar + 120
        Dim yazirect2d As Rectangle
        yazirect2d = New Rectangle(kenar, ust, 69, yukseklik)
        e.Graphics.DrawString("Saat", font1, Brushes.Black, yazirect2d, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect2d)

        kenar = kenar + 69
        Dim yazirect2e As Rectangle
        yazirect2e = New Rectangle(kenar, ust, 69, yukseklik)
        e.Graphics.DrawString("Ücret", font1, Brushes.Black, yazirect2e, String_Format)
        e.Graphics.DrawRectangle(Pens.Black, yazirect2e)

        If ilksayfa = 1 Then
            kenar = 418

            Dim yazirect4b As Rectangle
            yazirect4b = New Rectangle(kenar, ust, 30, yukseklik)
            e.Graphics.DrawString("Sr.", font1, Brushes.Black, yazirect4b, String_Format)
            e.Graphics.DrawRectangle(Pens.Black, yazirect4b)

            kenar = kenar + 30
            Dim yazirect4c As Rectangle
            yazirect4c = New Rectangle(kenar, ust, 80, yukseklik)
            e.Graphics.DrawString("Tarih", font1, Brushes.Black, yazirect4c, String_Format)
            e.Graphics.DrawRectangle(Pens.Black, yazirect4c)

            kenar = kenar + 80
            Dim yazirect4a As Rectangle
            yazirect4a = New Rectangle(kenar, ust, 70, yukseklik)
            e.Graphics.DrawString("Tutar", font1, Brushes.Black, yazirect4a, String_Format)
            e.Graphics.DrawRectangle(Pens.Black, yazirect4a)

            kenar = kenar + 70
            Dim yazirect4d As Rectangle
            yazirect4d = New Rectangle(kenar, ust, 208, yukseklik)
            e.Graphics.DrawString("Açıklama", font1, Brushes.Black, yazirect4d, String_Format)
            e.Graphics.DrawRectangle(Pens.Black, yazirect4d)

            kenar = kenar + 208
            ' ust becomes 235, the first payment row. On the first page the lessons rows also
            ' start at this Y.
            ust = ust + yukseklik

            Dim say As Integer = 1
            Dim toplam As Double = 0.0

            ' Every DataGridView1 row is drawn on the first page, with no page-break check. Cells
            ' 1, 2 and 3 give date, amount and description, and the Sr. column is numbered by say
            ' starting at 1.
            For i As Integer = 0 To DataGridView1.RowCount - 1
                String_Format.Alignment = StringAlignment.Center
                kenar = 418
                yazirect4b.X = kenar
                yazirect4b.Y = ust
                e.Graphics.DrawRectangle(Pens.Black, yazirect4b)

                e.Graphics.DrawString(say, font2, Brushes.Black, yazirect4b, String_Format)

                kenar = kenar + 30
                yazirect4c.X = kenar
                yazirect4c.Y = ust
                e.Graphics.DrawRectangle(Pens.Black, yazirect4c)
                e.Graphics.DrawString(DataGridView1.Rows(i).Cells(1).Value.ToString(), font3, Brushes.Black, yazirect4c, String_Format)

                kenar = kenar + 80
                yazirect4a.X = kenar
                yazirect4a.Y = ust
                e.Graphics.DrawRectangle(Pens.Black, yazirect4a)
                e.Graphics.DrawString(DataGridView1.Rows(i).Cells(2).Value.ToString(), font3, Brushes.Black, yazirect4a, String_Format)

                kenar = kenar + 70
                ' The description cell is left-aligned, and Alignment goes back to Center at the
                ' top of the next row.
                String_Format.Alignment = StringAlignment.Near
                yazirect4d.X = kenar
                yazirect4d.Y = ust
                e.Graphics.DrawRectangle(Pens.Black, yazirect4d)
                e.Graphics.DrawString(DataGridView1.Rows(i).Cells(3).Value.ToString(), font3, Brushes.Black, yazirect4d, String_Format)

                kenar = kenar + 208
                ust = ust + yukseklik
                say = say + 1

                ' The amount text is expected to be a number followed by " TL". The suffix is
                ' removed and CDbl parses the rest with the current culture, so text that is not
                ' numeric makes CDbl throw. For example, "150 TL" adds 150 to toplam.
                toplam = toplam + CDbl(Replace(DataGridView1.Rows(i).Cells(2).Value, " TL", ""))

            Next

            String_Format.Alignment = StringAlignment.Center
            ' After the loop, or when there are no rows, kenar is 806, the right edge of Açıklama.
            ' 806 − 50 − 308 = 448 places "Toplam :" in the Tarih column, and the sum at 528 under
            ' Tutar, on the row after the last payment.
            kenar = kenar - 50 - 308
            yazirect4c.X = kenar
            yazirect4c.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect4c)
            e.Graphics.DrawString("Toplam :", font1, Brushes.Black, yazirect4c, String_Format)
            kenar = kenar + 80
            yazirect4a.X = kenar
            yazirect4a.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect4a)
            e.Graphics.DrawString(toplam & " TL", font4, Brushes.Black, yazirect4a, String_Format)

            kenar = kenar + 70
        End If

        kenar = 15
        ' On every page the lessons rows restart at Y 235, just below the headings, while
        ' dgsatirno continues from where the previous page stopped.
        ust = 235

        For i As Integer = dgsatirno To DataGridView3.RowCount - 1
            kenar = 15
            yazirect2a.X = kenar
            yazirect2a.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect2a)
            ' sira numbers lessons continuously across pages. Cells 1, 2, 4 and 5 fill Tarih,
            ' Ders, Saat and Ücret, and cell 3 is not printed.
            e.Graphics.DrawString(sira, font2, Brushes.Black, yazirect2a, String_Format)

            kenar = kenar + 30
            yazirect2b.X = kenar
            yazirect2b.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect2b)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(1).Value.ToString, font3, Brushes.Black, yazirect2b, String_Format)

            kenar = kenar + 80
            yazirect2c.X = kenar
            yazirect2c.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect2c)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(2).Value.ToString, font3, Brushes.Black, yazirect2c, String_Format)

            kenar = kenar + 120
            yazirect2d.X = kenar
            yazirect2d.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect2d)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(4).Value.ToString, font3, Brushes.Black, yazirect2d, String_Format)

            kenar = kenar + 69
            yazirect2e.X = kenar
            yazirect2e.Y = ust
            e.Graphics.DrawRectangle(Pens.Black, yazirect2e)
            e.Graphics.DrawString(DataGridView3.Rows(i).Cells(5).Value.ToString, font3, Brushes.Black, yazirect2e, String_Format)

            kenar = kenar + 69
            sira = sira + 1

            ust = ust + yukseklik
            dgsatirno = dgsatirno + 1
            ' satir counts the rows on the current page starting from 1, so the break at 48 comes
            ' after 47 rows. For example, 100 lessons print as 47, 47 and 6 on three pages, and
            ' the 47th row sits at 235 + 46 × 18 = 1063.
            satir = satir + 1

            If satir = 48 Then
                ' At a page break, satir is reset and ilksayfa is increased, so the payments
                ' section is skipped from then on. The page's fonts and format are freed, and the
                ' handler returns before the totals, so totals appear only on the last page.
                e.HasMorePages = True
                satir = 1
                ilksayfa = ilksayfa + 1
                font.Dispose() : font1.Dispose() : font2.Dispose() : font3.Dispose() : font4.Dispose() : String_Format.Dispose()
                Exit Sub
            Else
                ' HasMorePages is cleared after every row that does not fill the page. With no
                ' rows left to draw it keeps its default of False.
                e.HasMorePages = False
            End If

        Next

        ' The totals cover all DataGridView3 rows, not just the rows on this page. The hours cell
        ' must end in " SAAT" and the fee cell in " TL", and both are parsed with CDbl the same
        ' way as the payment amounts.
        Dim toplam1, toplam2 As Double
        toplam1 = 0.0
        toplam2 = 0.0

        For i As Integer = 0 To DataGridView3.RowCount - 1
            toplam1 = toplam1 + CDbl(Replace(DataGridView3.Rows(i).Cells(4).Value, " SAAT", ""))
            toplam2 = toplam2 + CDbl(Replace(DataGridView3.Rows(i).Cells(5).Value, " TL", ""))
        Next

        ' When no row was drawn on this page (no lessons, or the last page break fell after the
        ' last row) kenar is still 15, so the Ders column position 125 is set directly.
        If kenar = 15 Then
            kenar = 125
        Else
            ' After at least one row on this page, kenar is 383, and 383 − 50 − 208 = 125, the X
            ' of the Ders column. The totals row goes at the ust left after the last drawn row.
            kenar = kenar - 50 - 208
        End If

        yazirect2c.X = kenar
        yazirect2c.Y = ust

        e.Graphics.DrawRectangle(Pens.Black, yazirect2c)
        e.Graphics.DrawString("Toplam :", font1, Brushes.Black, yazirect2c, String_Format)

        ' The hours total goes under Saat at x 245 and the fee total under Ücret at x 314, both in
        ' 8-point bold.
        kenar = kenar + 120
        yazirect2d.X = kenar
        yazirect2d.Y = ust
        e.Graphics.DrawRectangle(Pens.Black, yazirect2d)
        e.Graphics.DrawString(toplam1 & " SAAT", font4, Brushes.Black, yazirect2d, String_Format)

        kenar = kenar + 69
        yazirect2e.X = kenar
        yazirect2e.Y = ust
        e.Graphics.DrawRectangle(Pens.Black, yazirect2e)
        e.Graphics.DrawString(toplam2 & " TL", font4, Brushes.Black, yazirect2e, String_Format)

        kenar = kenar + 69

        ' The paging fields go back to their starting values, so the next print job begins with
        ' the first lesson and includes the payments section again.
        ilksayfa = 1
        dgsatirno = 0
        satir = 1
        sira = 1
        font.Dispose() : font1.Dispose() : font2.Dispose() : font3.Dispose() : font4.Dispose() : String_Format.Dispose()
    End Sub

End Class
