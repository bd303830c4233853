Imports App = Özel_Ders_Takip_Büro.My.MyProject

Public Class BaskiTests
    ''' <summary>
    ''' A recursive CTE yielding i = 1 to 58. Prefixed to an insert … select, it adds 58 rows,
    ''' enough to push each printout onto a second page.
    ''' </summary>
    Private Const Sayilar As String = "with recursive n(i) as (select 1 union all select i+1 from n where i<58) "

    Private Shared Function Onizleme() As String
        ' This is the message of the latest preview, which gives its page count.
        Return Ui.Messages.Last(Function(m) m.StartsWith("ÖNİZLEME"))
    End Function

    ''' <summary>
    ''' Whether a page of the last preview (the first by default) shows the text as the program
    ''' draws it (centred in the rectangle unless a format is given, in page hundredths of an inch):
    ''' the same pixels inside the rectangle.
    ''' </summary>
    Private Shared Function Basili(ByVal metin As String, ByVal yazi As Font, ByVal alan As Rectangle, Optional ByVal bicim As StringFormat = Nothing, Optional ByVal sayfaNo As Integer = 0) As Boolean
        ' The expected drawing is made on a preview-only PrintDocument using the same call the
        ' program makes, so it matches in font rendering and page scaling.
        Dim ornek As New Printing.PrintDocument With {.PrintController = New Printing.PreviewPrintController}
        AddHandler ornek.PrintPage, Sub(s, e) e.Graphics.DrawString(metin, yazi, Brushes.Black, alan, If(bicim, New StringFormat With {.Alignment = StringAlignment.Center}))
        ornek.Print()
        ' The first (and only) preview page of the expected drawing.
        Dim beklenen As New Bitmap(CType(ornek.PrintController, Printing.PreviewPrintController).GetPreviewPageInfo()(0).Image)
        Dim sayfa = Ui.Sayfalar(sayfaNo)
        ' Converts page hundredths of an inch to pixels of the captured page. For example, a
        ' 1700-pixel page on 850-hundredth paper gives a scale of 2, so x runs from (125+1)×2 =
        ' 252 to (245−1)×2 = 488.
        Dim olcek = sayfa.Width / ornek.DefaultPageSettings.PaperSize.Width
        ' The rectangle is shrunk by one unit on each side, so edge pixels that antialiasing may
        ' spill across are not compared. Pixels are compared at the same coordinates in both
        ' images.
        For x = CInt((alan.Left + 1) * olcek) To CInt((alan.Right - 1) * olcek)
            For y = CInt((alan.Top + 1) * olcek) To CInt((alan.Bottom - 1) * olcek)
                If sayfa.GetPixel(x, y) <> beklenen.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub StudentFormAndLessonsPrint_TheLessonsOnAsManyPagesAsTheyNeed()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   ' Gives student 1 fifty-eight one-hour lessons at 40 each.
                   Calistir(Sayilar & "insert into tblalinandersler (alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci) select 1,'01.12.2026','MATEMATİK','1',1,40,25,15,'ALİ YILMAZ' from n")
                   Sec("ALİ")
                   Dim f = App.Forms.frmogrenci
                   f.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   f.TabControl1.SelectedTab = CType(f.btndersleriyazdir.Parent, TabPage)
                   f.btndersleriyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   ' 47 lessons fill the form's first page: the totals go on the second, under Ders.
                   Calistir("delete from tblalinandersler where alnalinandersid > 47")
                   Sec("ALİ")
                   f.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   ' The Toplam heading is in bold Arial 10, centred both ways in the rectangle at
                   ' (125, 235), on the second page (index 1).
                   Assert.True(Basili("Toplam :", New Font("Arial", 10, FontStyle.Bold), New Rectangle(125, 235, 120, 18), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}, sayfaNo:=1))
                   ' Three lessons fit on a single page of the lessons printout.
                   Calistir("delete from tblalinandersler where alnalinandersid > 3")
                   Sec("ALİ")
                   f.btndersleriyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 1 sayfa", Onizleme())
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentAndDebtListsRunOntoASecondPage()
        Ui.Run(Sub()
                   ' The 58 students and their lessons are written straight to the tables before
                   ' login.
                   Calistir(Sayilar & "insert into tblogrenci select i,'ÖĞRENCİ' || i,'SOYAD','9.SINIF','555','566','','VELİ' from n")
                   Calistir(Sayilar & "insert into tblalinandersler (alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci) select i,'01.12.2026','MATEMATİK','1',1,40,25,15,'X' from n")
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.ÖğrenciListesiToolStripMenuItem1.PerformClick()
                   App.Forms.frmogrenciliste.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   ' The name filter narrows the list enough for one page.
                   App.Forms.frmogrenciliste.txtadisoyadi.Text = "ÖĞRENCİ1"
                   App.Forms.frmogrenciliste.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 1 sayfa", Onizleme())
                   App.Forms.Form1.ÖğrenciListesiToolStripMenuItem.PerformClick()
                   App.Forms.frmalacaklistesi.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
               End Sub)
    End Sub

    <Fact>
    Public Sub TeacherOwedListAndCashBookPrint()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   Etut("ALİ", "MATEMATİK", "1,5 SAAT")
                   App.Forms.Form1.ÖğretmenVerecekListesiToolStripMenuItem.PerformClick()
                   App.Forms.frmogretmenodeme.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 1 sayfa", Onizleme())
                   ' The total under the one row, in the Ödenecek column.
                   Dim toplam As New Rectangle(570, 70 + 2 * 18, 165, 18)
                   ' The teacher's share is 25 × 1,5 hours = 37,5 TL.
                   Assert.True(Basili("37,5 TL", New Font("Arial", 10, FontStyle.Bold), toplam))
                   ' Adds 58 cash entries of 10 dated today, which push the cash book onto two
                   ' pages.
                   Calistir(Sayilar & "insert into tblkasa (alntarih,alnislemtipi,alntutar,alnaciklama) select '" & Today.ToShortDateString() & "','GİRİŞ',10,'SATIŞ' from n")
                   App.Forms.Form1.KasaToolStripMenuItem.PerformClick()
                   App.Forms.frmkasa.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
               End Sub)
    End Sub
End Class
