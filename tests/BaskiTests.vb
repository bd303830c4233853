Imports App = Özel_Ders_Takip_Büro.My.MyProject

Public Class BaskiTests
    Private Const Sayilar As String = "with recursive n(i) as (select 1 union all select i+1 from n where i<58) "

    Private Shared Function Onizleme() As String
        Return Ui.Messages.Last(Function(m) m.StartsWith("ÖNİZLEME"))
    End Function

    <Fact>
    Public Sub StudentFormAndLessonsPrint_TheLessonsOnAsManyPagesAsTheyNeed()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   Calistir(Sayilar & "insert into tblalinandersler (alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci) select 1,'01.12.2026','MATEMATİK','1',1,40,25,15,'ALİ YILMAZ' from n")
                   Sec("ALİ")
                   Dim f = App.Forms.frmogrenci
                   f.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   f.TabControl1.SelectedTab = CType(f.btndersleriyazdir.Parent, TabPage)
                   f.btndersleriyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
                   Calistir("delete from tblalinandersler where alnalinandersid > 3")
                   Sec("ALİ")
                   f.btndersleriyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 1 sayfa", Onizleme())
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentAndDebtListsRunOntoASecondPage()
        Ui.Run(Sub()
                   Calistir(Sayilar & "insert into tblogrenci select i,'ÖĞRENCİ' || i,'SOYAD','9.SINIF','555','566','','VELİ' from n")
                   Calistir(Sayilar & "insert into tblalinandersler (alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci) select i,'01.12.2026','MATEMATİK','1',1,40,25,15,'X' from n")
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.ÖğrenciListesiToolStripMenuItem1.PerformClick()
                   App.Forms.frmogrenciliste.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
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
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                   Etut("ALİ", "MATEMATİK", "1 SAAT")
                   App.Forms.Form1.ÖğretmenVerecekListesiToolStripMenuItem.PerformClick()
                   App.Forms.frmogretmenodeme.btnyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 1 sayfa", Onizleme())
                   Calistir(Sayilar & "insert into tblkasa (alntarih,alnislemtipi,alntutar,alnaciklama) select '" & Today.ToShortDateString() & "','GİRİŞ',10,'SATIŞ' from n")
                   App.Forms.Form1.KasaToolStripMenuItem.PerformClick()
                   App.Forms.frmkasa.btndersleriyazdir.PerformClick()
                   Assert.Equal("ÖNİZLEME: 2 sayfa", Onizleme())
               End Sub)
    End Sub
End Class
