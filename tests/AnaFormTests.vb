Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Checks the main form after logging in as the office user and as the teacher user: the status bar
''' totals, the hidden menus, the wrong-password refusal, and the exit question.
''' </summary>
Public Class AnaFormTests
    <Fact>
    Public Sub OfficeLoginShowsTheTotalsOfWhatWasEntered()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Dim f = App.Forms.Form1
                   Assert.True(f.Visible)
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   ' A planned lesson with a fee of 40 and 25 for the teacher per hour. The
                   ' figures asserted below all come from these values, the 50 paid, and the 2,5
                   ' hours recorded.
                   PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                   Odeme("50")
                   Etut("ALİ", "MATEMATİK", "2,5 SAAT")
                   Assert.Equal("Öğrenci Sayısı : 1", f.tssogrencisayisi.Text)
                   Assert.Equal("Öğretmen Sayısı : 1", f.tssogretmensayisi.Text)
                   Assert.Equal("Ders Sayısı : 2,5 Saat", f.tsstoplamders.Text)
                   ' The lesson fee is 40 × 2,5 hours = 100 TL.
                   Assert.Equal("Ders Ücreti : 100 TL", f.tsstoplamucret.Text)
                   Assert.Equal("Alınan Ücret : 50 TL", f.tsstoplamalinan.Text)
                   ' The amount owed is 100 − 50 paid = 50 TL.
                   Assert.Equal("Alacak : 50 TL", f.tsstoplamkalan.Text)
                   ' The amount owed to the teacher is 25 × 2,5 hours = 62,5 TL.
                   Assert.Equal("Öğretmene Ödenecek : 62,5 TL", f.tssodenecek.Text)
                   ' The balance equals the 50 TL taken from the student; the 62,5 TL owed to the
                   ' teacher does not lower it in this test.
                   Assert.Equal("Hesap Bakiyesi: 50 TL", f.tsskazanc.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TeacherLoginHidesTheOfficeMenus()
        Ui.Run(Sub()
                   Ui.Login("deneme2", "deneme2")
                   Dim f = App.Forms.Form1
                   Assert.True(f.Visible)
                   Assert.False(f.ÖğrenciİşlemleriToolStripMenuItem.Visible)
                   Assert.False(f.KasaToolStripMenuItem.Visible)
                   Assert.False(f.AyarlarToolStripMenuItem.Visible)
                   Assert.True(f.DersEklemeToolStripMenuItem.Visible)
                   f.SonEklenenDerslerToolStripMenuItem.PerformClick()
                   ' The check is repeated after the form is closed and opened again, so it covers
                   ' both a fresh form and a reopened one.
                   Assert.False(App.Forms.frmsonetutler.SeçiliDersiSilToolStripMenuItem.Available)
                   App.Forms.frmsonetutler.Close()
                   f.SonEklenenDerslerToolStripMenuItem.PerformClick()
                   Assert.False(App.Forms.frmsonetutler.SeçiliDersiSilToolStripMenuItem.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Ui.Run(Sub()
                   Ui.Login("deneme", "yanlis")
                   ' Each entry in Ui.Messages is a title, then ": ", then the message text.
                   Assert.Equal({"GİRİŞ BAŞARISIZ.: Kullanıcı Adı ya da Şifresi hatalı."}, Ui.Messages)
                   Assert.False(App.Forms.Form1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksFirst_AndTheLicenceMenuOpensTheLicenceForm()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Dim f = App.Forms.Form1
                   f.LisansToolStripMenuItem.PerformClick()
                   Assert.True(App.Forms.frmlisans.Visible)
                   Assert.Same(f, App.Forms.frmlisans.MdiParent)
                   ' The queued answer is given to the exit confirmation. No keeps the program
                   ' open, and Yes on the next click closes it.
                   Ui.Answers.Enqueue(DialogResult.No)
                   f.ÇIKIŞToolStripMenuItem.PerformClick()
                   Assert.True(f.Visible)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.ÇIKIŞToolStripMenuItem.PerformClick()
                   Assert.False(f.Visible)
                   Assert.Equal(2, Ui.Messages.Where(Function(m) m = "ÇIKIŞ: Programdan çıkmak istediğinizden emin misiniz?").Count())
               End Sub)
    End Sub
End Class
