' Main MDI window of a private-lesson tracking program: it opens child forms from its menu and
' shows database totals in status-bar labels. Form1_Load sets the shared OleDbConnection's
' connection string, sizes the window and then calls anahesap. anahesap reads counts and sums from
' the Access database and writes them to the labels, and the restore handler calls it again
' afterwards. A timer keeps the window filling the screen while it is in the normal state, and two
' menu handlers copy data.mdb to and from a YEDEKLER folder.
Imports System.Data.OleDb
Public Class Form1
    ''' <summary>
    ''' Shared by anahesap; it must be closed whenever anahesap is called, because anahesap opens it
    ''' outside the Try and closes it only in Finally.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Runs one query per figure on a single command, reusing the shared reader, and closes each
    ''' reader before the next ExecuteReader. The three balances come from the sums. For example,
    ''' with fees 1000 and received 600, Alacak is 400. With a teacher share of 500 and 300 paid,
    ''' Öğretmene Ödenecek is 200, and the balance is 600 - 300 = 300.
    ''' </summary>
    Public Sub anahesap()
        Dim toplamodeme As Double = 0 'toplam alınan ödeme öğrencinin
        Dim toplamodenen As Double = 0 'toplam ödenen ücret öğretmene
        Dim toplamalinander As Double = 0 'toplam alınacak öğrenciden
        Dim toplamodenecekogretmen As Double = 0 'toplam verilecek öğretmene
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            ' COUNT always returns one non-null row, so the two count queries need no fallback.
            cmd.CommandText = "select count(*) as toplam from tblogrenci"
            dr = cmd.ExecuteReader
            dr.Read()
            tssogrencisayisi.Text = "Öğrenci Sayısı : " & dr("toplam")
            dr.Close()
            cmd.CommandText = "select count(*) as toplam from tblogretmen"
            dr = cmd.ExecuteReader
            dr.Read()
            tssogretmensayisi.Text = "Öğretmen Sayısı : " & dr("toplam")
            dr.Close()
            cmd.CommandText = "select sum(alnsaat) as toplam from tblalinandersler"
            dr = cmd.ExecuteReader
            dr.Read()
            tsstoplamders.Text = "Ders Sayısı : " & dr("toplam") & " Saat"
            dr.Close()
            cmd.CommandText = "select sum(alndersucreti) as toplam from tblalinandersler"
            dr = cmd.ExecuteReader
            dr.Read()
            ' SUM over an empty table returns NULL; converting DBNull to Double throws, and the
            ' Catch turns that into 0.
            Try
                toplamalinander = dr("toplam")
            Catch
                toplamalinander = 0
            End Try
            tsstoplamucret.Text = "Ders Ücreti : " & toplamalinander & " TL"
            dr.Close()
            cmd.CommandText = "select sum(alntutar) as toplam from tblodeme"
            dr = cmd.ExecuteReader
            dr.Read()
            Try
                toplamodeme = dr("toplam")
            Catch
                toplamodeme = 0
            End Try
            tsstoplamalinan.Text = "Alınan Ücret : " & toplamodeme & " TL"
            dr.Close()
            ' Fees charged minus payments taken from students, using the values read just above.
            tsstoplamkalan.Text = "Alacak : " & toplamalinander - toplamodeme & " TL"
            cmd.CommandText = "select sum(alnogretmene) as toplam from tblalinandersler"
            dr = cmd.ExecuteReader
            dr.Read()
            Try
                toplamodenecekogretmen = dr("toplam")
            Catch
                toplamodenecekogretmen = 0
            End Try
            dr.Close()
            cmd.CommandText = "select sum(alntutar) as toplam from tblogretmenodeme"
            dr = cmd.ExecuteReader
            dr.Read()
            Try
                toplamodenen = dr("toplam")
            Catch
                toplamodenen = 0
            End Try
            ' Teacher share of all lessons minus what has been paid to teachers.
            tssodenecek.Text = "Öğretmene Ödenecek : " & toplamodenecekogretmen - toplamodenen & " TL"
            dr.Close()
            ' Money received from students minus money paid to teachers.
            tsskazanc.Text = "Hesap Bakiyesi: " & toplamodeme - toplamodenen & " TL"
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only the normal state is resized, so minimizing or maximizing still takes effect until
        ' the window returns to normal.
        If Me.WindowState = FormWindowState.Normal Then
            Me.Height = My.Computer.Screen.Bounds.Height - 30 : Me.Width = My.Computer.Screen.Bounds.Width : Me.Location = New Point(0, 0)
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close path passes through this prompt, including Me.Close from the ÇIKIŞ menu
        ' item; answering No cancels the close.
        If MsgBox("Programdan çıkmak istediğinizden emin misiniz?", MsgBoxStyle.YesNo, "ÇIKIŞ") = MsgBoxResult.Yes Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The labels stay blank until anahesap fills them.
        tssogrencisayisi.Text = ""
        tssogretmensayisi.Text = ""
        tsstoplamders.Text = ""
        tsstoplamucret.Text = ""
        tsstoplamalinan.Text = ""
        tsstoplamkalan.Text = ""
        tssodenecek.Text = ""
        tsskazanc.Text = ""

        ' Must be set before anahesap runs. The relative Data Source resolves against the current
        ' working directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        Me.Height = My.Computer.Screen.Bounds.Height - 30
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Location = New Point(0, 0)
        Try
            ' If logo.png is missing, BackgroundImage stays Nothing, which the background-image
            ' handler tolerates.
            Me.BackgroundImage = Image.FromFile("logo.png")
        Catch
            MsgBox("Logo resmi bulunamadı.", MsgBoxStyle.Information, "Resim Yok")
        End Try
        Timer1.Start()
        Me.Text = "Özel Ders Takip Büro v" & Mid(My.Application.Info.Version.ToString, 1, 3)
        anahesap()
    End Sub


    Private Sub YeniÖğrenciKaydıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ÇIKIŞToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÇIKIŞToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub YeniÖğretmenKaydıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DersEklemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DersEklemeToolStripMenuItem.Click
        ' Uses the default form instance, so repeated clicks show the same child form again rather
        ' than a new one.
        frmetutekle.MdiParent = Me
        frmetutekle.Show()
    End Sub

    Private Sub ÖğrenciListesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğrenciListesiToolStripMenuItem.Click
        frmalacaklistesi.MdiParent = Me
        frmalacaklistesi.Show()
    End Sub


    Private Sub ÖğretmenVerecekListesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğretmenVerecekListesiToolStripMenuItem.Click
        frmogretmenodeme.MdiParent = Me
        frmogretmenodeme.Show()
    End Sub

    Private Sub KasaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KasaToolStripMenuItem.Click
        frmkasa.MdiParent = Me
        frmkasa.Show()
    End Sub

    Private Sub ArkaplanResmiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArkaplanResmiToolStripMenuItem.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Resim Dosyası (*.png)|*.png"
        ' The dialog would otherwise leave the working directory, where logo.png and data.mdb
        ' are found, in the picture's folder.
        OpenFileDialog1.RestoreDirectory = True
        Dim dosyaisim As String = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            dosyaisim = OpenFileDialog1.FileName
            Try
                ' Image.FromFile keeps the file locked until the image is disposed, so it is
                ' released before deletion. If no image was loaded, Dispose throws and the Catch
                ' also skips the Kill.
                Me.BackgroundImage.Dispose()
                Kill("logo.png")
            Catch

            End Try
            ' Overwrite is true, so the copy also succeeds when the old logo could not be deleted.
            System.IO.File.Copy(dosyaisim, "logo.png", True)
            Me.BackgroundImage = Image.FromFile("logo.png")
        End If
    End Sub

    Private Sub GirişAyarlarıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GirişAyarlarıToolStripMenuItem.Click
        frmkullanici.MdiParent = Me
        frmkullanici.Show()
    End Sub

    Private Sub DersSaatleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DersSaatleriToolStripMenuItem.Click
        frmayarlar.MdiParent = Me
        frmayarlar.Show()
    End Sub

    Private Sub SonEklenenDerslerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonEklenenDerslerToolStripMenuItem.Click
        frmsonetutler.MdiParent = Me
        frmsonetutler.Show()
    End Sub

    Private Sub LisansToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisansToolStripMenuItem.Click
        frmlisans.MdiParent = Me
        frmlisans.Show()
    End Sub

    Private Sub HakkındaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HakkındaToolStripMenuItem1.Click
        frmhakkinda.MdiParent = Me
        frmhakkinda.Show()
    End Sub

    Private Sub SonAlınanÖdemelerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonAlınanÖdemelerToolStripMenuItem.Click
        frmsonodemeler.MdiParent = Me
        frmsonodemeler.Show()
    End Sub

    Private Sub SonYapılanÖdemelerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonYapılanÖdemelerToolStripMenuItem.Click
        frmogretmenodemelistesi.MdiParent = Me
        frmogretmenodemelistesi.Show()
    End Sub

    Private Sub ÖğretmenİşlemleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğretmenİşlemleriToolStripMenuItem.Click
        frmogretmen.MdiParent = Me
        frmogretmen.Show()
    End Sub

    Private Sub ÖğrenciİşlemleriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğrenciİşlemleriToolStripMenuItem.Click
        frmogrenci.MdiParent = Me
        frmogrenci.Show()
        ' Clicks the child form's search button right after it is shown.
        frmogrenci.btnara.PerformClick()
    End Sub

    Private Sub DersProgramlarıToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DersProgramlarıToolStripMenuItem.Click
        frmogretmentoplu.MdiParent = Me
        frmogretmentoplu.Show()
    End Sub

    Private Sub VeritabanınıYedekleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeritabanınıYedekleToolStripMenuItem.Click
        Try
            ' MkDir throws when the folder already exists, which the empty Catch ignores.
            MkDir("YEDEKLER")
        Catch

        End Try
        ' Names the backup after the current date and time with colons turned into dots, since
        ' Windows file names cannot contain colons; a time of 14:05:30 becomes 14.05.30. Copy
        ' without overwrite throws if two backups fall in the same second.
        System.IO.File.Copy("data.mdb", "YEDEKLER\" & Replace(Now, ":", ".") & ".mdb")
        MsgBox("Veritabanınız " & Application.StartupPath & "\YEDEKLER klasörüne yedeklenmiştir.", MsgBoxStyle.Information, "İşlem")
    End Sub

    Private Sub YedeğiGeriYükleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YedeğiGeriYükleToolStripMenuItem.Click
        Try
            MkDir("YEDEKLER")
        Catch

        End Try
        Dim OpenFileDialog2 As New OpenFileDialog
        OpenFileDialog2.FileName = Nothing
        OpenFileDialog2.Filter = "Veritabanı dosyaları (*.mdb) |*.mdb"
        OpenFileDialog2.InitialDirectory = Application.StartupPath & "\YEDEKLER"
        ' The working directory, where data.mdb is, stays as it is after the dialog.
        OpenFileDialog2.RestoreDirectory = True
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Shows the last 19 characters of the chosen path after ".mdb" is removed. For a file
            ' written by the backup handler, that is its date-and-time name, when that name is 19
            ' characters long.
            If MsgBox(Microsoft.VisualBasic.Right(Replace(OpenFileDialog2.FileName, ".mdb", ""), 19) & " tarih ve saatli yedeği geri yüklemek istiyor musunuz?", MsgBoxStyle.YesNo, "GERİ YÜKLEME") = MsgBoxResult.Yes Then
                ' The backup is copied beside data.mdb first, so a copy that fails leaves the live
                ' database in place.
                System.IO.File.Copy(OpenFileDialog2.FileName, "data.mdb.yeni", True)
                ' The live file is deleted only after the copy has fully succeeded, and the new
                ' copy then takes its name.
                Kill("data.mdb")
                Rename("data.mdb.yeni", "data.mdb")
                MsgBox(Microsoft.VisualBasic.Right(Replace(OpenFileDialog2.FileName, ".mdb", ""), 19) & " tarih ve saatli yedek başarıyla geri yüklendi.", MsgBoxStyle.Information, "İşlem")
                ' Recomputes the status-bar totals from the restored database.
                anahesap()
            End If
        End If
    End Sub

    Private Sub ÖğrenciListesiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖğrenciListesiToolStripMenuItem1.Click
        frmogrenciliste.MdiParent = Me
        frmogrenciliste.Show()
    End Sub
End Class
