Imports System.IO
Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Covers the settings menus: period times, logins, background picture, backup and restore, the
''' about box, and the licence key.
''' </summary>
Public Class AyarTests
    <Fact>
    Public Sub PeriodTimesAreSavedAndHeadTheTeacherProgrammes()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.DersSaatleriToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmayarlar
                   ' Fresh data shows the periods from 08:00 in hi1 through 22:00 in hi15.
                   Assert.Equal("08:00", f.hi1.Text)
                   Assert.Equal("22:00", f.hi15.Text)
                   f.hi3.Text = "10:30"
                   f.btnkaydet.PerformClick()
                   ' The third period box is stored in column aln3 of the single tblayar row.
                   Assert.Equal({"10:30"}, Satirlar("select aln3 from tblayar"))
                   App.Forms.Form1.ÖğretmenİşlemleriToolStripMenuItem.PerformClick()
                   ' Row index 2 is the third period, so the saved time becomes that row's header
                   ' in the teacher programme grid.
                   Assert.Equal("10:30", App.Forms.frmogretmen.DataGridView1.Rows(2).HeaderCell.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginsChangeOnlyAfterTheOldPassword_AndTheLoginFormTakesThem()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.GirişAyarlarıToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmkullanici
                   ' The new-login boxes stay hidden until the old password typed in txteskisifre
                   ' matches.
                   Assert.False(f.GroupBox1.Visible)
                   f.txteskisifre.Text = "yanlis"
                   Assert.False(f.btntamam.Visible)
                   f.txteskisifre.Text = "deneme"
                   Assert.True(f.GroupBox1.Visible AndAlso f.GroupBox2.Visible AndAlso f.btntamam.Visible)
                   f.txtyenisifre2.Text = ""
                   f.btntamam.PerformClick()
                   f.txtyenisifre2.Text = "5678"
                   f.txtadi2.Text = "deneme"
                   f.btntamam.PerformClick()
                   ' Both errors are recorded in order. The first click had an empty field, and
                   ' the second used the same user name for the office and the teacher, so neither
                   ' click saved anything.
                   Assert.Equal({"HATA!: Lütfen tüm alanları doldurunuz.", "HATA!: Yönetici ve Öğretmen kullanıcı adı aynı olamaz."}, Ui.Messages)
                   f.txtadi.Text = "MUDUR"
                   f.txtyenisifre.Text = "1234"
                   f.txtadi2.Text = "OGRETMEN"
                   f.btntamam.PerformClick()
                   ' Satirlar joins the columns of each row with "|". The office login is now
                   ' MUDUR/1234 and the teacher login is OGRETMEN/5678.
                   Assert.Equal({"MUDUR|1234|OGRETMEN|5678"}, Satirlar("select alnkuladi,alnkulsifre,alnkuladi2,alnkulsifre2 from tblayar"))
                   ' The main form is disposed so the next logins create a new one. The old office
                   ' password then fails, and the teacher login opens the form without the Kasa
                   ' menu.
                   App.Forms.Form1.Dispose()
                   Ui.Login("deneme", "deneme")
                   Assert.False(App.Forms.Form1.Visible)
                   Ui.Login("OGRETMEN", "5678")
                   Assert.True(App.Forms.Form1.Visible)
                   Assert.False(App.Forms.Form1.KasaToolStripMenuItem.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChosenPictureBecomesTheBackground()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   ' The path set in Ui.Dosya before the click is the file that the menu item
                   ' takes.
                   Ui.Dosya = Path.Combine(Environment.CurrentDirectory, "resim.png")
                   Using resim As New Bitmap(3, 2)
                       resim.Save(Ui.Dosya, Imaging.ImageFormat.Png)
                   End Using
                   App.Forms.Form1.ArkaplanResmiToolStripMenuItem.PerformClick()
                   ' The chosen picture is copied byte for byte to logo.png in the working folder.
                   Assert.Equal(File.ReadAllBytes(Ui.Dosya), File.ReadAllBytes("logo.png"))
                   Assert.Equal(New Size(3, 2), App.Forms.Form1.BackgroundImage.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupIsCopiedWithTheTime_AndRestoringItReloadsTheTotals()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.VeritabanınıYedekleToolStripMenuItem.PerformClick()
                   ' Single requires exactly one backup in YEDEKLER. Its name is the date and time
                   ' with dots, for example "01.12.2026 14.05.09.mdb".
                   Dim yedek = Directory.GetFiles("YEDEKLER").Single()
                   Assert.Matches("^\d\d\.\d\d\.\d{4} \d\d\.\d\d\.\d\d\.mdb$", Path.GetFileName(yedek))
                   Assert.Equal(File.ReadAllBytes("data.mdb"), File.ReadAllBytes(yedek))
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   Assert.Equal("Öğrenci Sayısı : 1", App.Forms.Form1.tssogrencisayisi.Text)
                   Ui.Dosya = Path.GetFullPath(yedek)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   App.Forms.Form1.YedeğiGeriYükleToolStripMenuItem.PerformClick()
                   ' The backup was taken before the student was added, so restoring it brings the
                   ' count back to 0 both on the form and in tblogrenci.
                   Assert.Equal("Öğrenci Sayısı : 0", App.Forms.Form1.tssogrencisayisi.Text)
                   Assert.Empty(Satirlar("select * from tblogrenci"))
                   Assert.EndsWith(" tarih ve saatli yedek başarıyla geri yüklendi.", Ui.Messages.Last())
                   ' The live database picked as the backup is kept.
                   Ui.Dosya = Path.GetFullPath("data.mdb")
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   App.Forms.Form1.YedeğiGeriYükleToolStripMenuItem.PerformClick()
                   ' Satirlar returns each value as text, so the count comes back as "0".
                   Assert.Equal({"0"}, Satirlar("select count(*) from tblogrenci"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndItsText()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.HakkındaToolStripMenuItem1.PerformClick()
                   Assert.Equal("Özel Ders Takip Büro v1.0", App.Forms.frmhakkinda.Label1.Text)
                   Assert.NotEmpty(App.Forms.frmhakkinda.Label2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceKeyIsWhatTheLoginFormReadsNext_AndAWrongOneLeavesTheDemo()
        Ui.Run(Sub()
                   Dim giris = App.Forms.frmgiris
                   giris.Show()
                   giris.btnlisans.PerformClick()
                   ' The login form is disabled while the licence form is open and enabled again
                   ' once a key is saved.
                   Assert.False(giris.Enabled)
                   Dim f = App.Forms.frmlisans
                   ' Each processor ID is 16 hexadecimal digits, and several IDs are separated by
                   ' ", ".
                   Assert.Matches("^[0-9A-F]{16}(, [0-9A-F]{16})*$", f.txtislemcino.Text)
                   f.btnkaydet.PerformClick()
                   Assert.Equal({"HATA!: Lisans anahtarı boş bırakılamaz."}, Ui.Messages)
                   ' A new GUID makes the key different on every run.
                   Dim anahtar = "YANLIS-" & Guid.NewGuid().ToString("N")
                   f.txtlisans.Text = anahtar
                   f.btnkaydet.PerformClick()
                   Assert.Equal("LİSANS: Lisans anahtarınız kaydedildi. Programın bir sonraki açılışında denetlenecektir.", Ui.Messages.Last())
                   Assert.True(giris.Enabled)
                   Dim dosya = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "microsoft", "system32.sys")
                   ' The saved key is the first line of system32.sys under the common application
                   ' data folder's microsoft subfolder.
                   Assert.Equal(anahtar, File.ReadAllLines(dosya)(0))
                   giris.Dispose()
                   ' A new login form reads the wrong key and stays in demo mode: it shows the
                   ' days left and the licence button, and the main form's licence menu stays
                   ' enabled.
                   App.Forms.frmgiris.Show()
                   Assert.Contains("Gün kaldı.", App.Forms.frmgiris.Label1.Text)
                   Assert.True(App.Forms.frmgiris.btnlisans.Visible)
                   Assert.True(App.Forms.Form1.LisansToolStripMenuItem.Enabled)
               End Sub)
    End Sub
End Class
