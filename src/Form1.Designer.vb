<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tssogrencisayisi = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tssogretmensayisi = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsstoplamders = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsstoplamucret = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsstoplamalinan = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsstoplamkalan = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tssodenecek = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsskazanc = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ÖğretmenİşlemleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖğrenciİşlemleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DersEklemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaporlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖğrenciListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÖğretmenVerecekListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.SonEklenenDerslerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.SonAlınanÖdemelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.SonYapılanÖdemelerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DersProgramlarıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÖğrenciListesiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyarlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArkaplanResmiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GirişAyarlarıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DersSaatleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.YedeklemeİşlemleriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeritabanınıYedekleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.YedeğiGeriYükleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HakkındaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LisansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.YardımToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.HakkındaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇIKIŞToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = Global.Özel_Ders_Takip_Büro.My.Resources.Resources.Untitled_1
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssogrencisayisi, Me.ToolStripSeparator2, Me.tssogretmensayisi, Me.ToolStripSeparator4, Me.tsstoplamders, Me.ToolStripSeparator6, Me.tsstoplamucret, Me.ToolStripSeparator9, Me.tsstoplamalinan, Me.ToolStripSeparator10, Me.tsstoplamkalan, Me.ToolStripSeparator5, Me.tssodenecek, Me.ToolStripSeparator16, Me.tsskazanc})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 233)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(781, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tssogrencisayisi
        '
        Me.tssogrencisayisi.Name = "tssogrencisayisi"
        Me.tssogrencisayisi.Size = New System.Drawing.Size(89, 22)
        Me.tssogrencisayisi.Text = "tssöğrencisayısı"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tssogretmensayisi
        '
        Me.tssogretmensayisi.Name = "tssogretmensayisi"
        Me.tssogretmensayisi.Size = New System.Drawing.Size(101, 22)
        Me.tssogretmensayisi.Text = "tssöğretmensayısı"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsstoplamders
        '
        Me.tsstoplamders.Name = "tsstoplamders"
        Me.tsstoplamders.Size = New System.Drawing.Size(81, 22)
        Me.tsstoplamders.Text = "tsstoplamders"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'tsstoplamucret
        '
        Me.tsstoplamucret.Name = "tsstoplamucret"
        Me.tsstoplamucret.Size = New System.Drawing.Size(87, 22)
        Me.tsstoplamucret.Text = "tsshizmetücreti"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsstoplamalinan
        '
        Me.tsstoplamalinan.Name = "tsstoplamalinan"
        Me.tsstoplamalinan.Size = New System.Drawing.Size(91, 22)
        Me.tsstoplamalinan.Text = "tsstoplamalinan"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'tsstoplamkalan
        '
        Me.tsstoplamkalan.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsstoplamkalan.Name = "tsstoplamkalan"
        Me.tsstoplamkalan.Size = New System.Drawing.Size(90, 22)
        Me.tsstoplamkalan.Text = "tsstoplamkalan"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tssodenecek
        '
        Me.tssodenecek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tssodenecek.Name = "tssodenecek"
        Me.tssodenecek.Size = New System.Drawing.Size(77, 22)
        Me.tssodenecek.Text = "tssodenecek"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'tsskazanc
        '
        Me.tsskazanc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsskazanc.Name = "tsskazanc"
        Me.tsskazanc.Size = New System.Drawing.Size(60, 22)
        Me.tsskazanc.Text = "tsskazanç"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = Global.Özel_Ders_Takip_Büro.My.Resources.Resources.Untitled_1
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖğretmenİşlemleriToolStripMenuItem, Me.ÖğrenciİşlemleriToolStripMenuItem, Me.DersEklemeToolStripMenuItem, Me.RaporlarToolStripMenuItem, Me.KasaToolStripMenuItem, Me.AyarlarToolStripMenuItem, Me.HakkındaToolStripMenuItem, Me.ÇIKIŞToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(781, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ÖğretmenİşlemleriToolStripMenuItem
        '
        Me.ÖğretmenİşlemleriToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ÖğretmenİşlemleriToolStripMenuItem.Name = "ÖğretmenİşlemleriToolStripMenuItem"
        Me.ÖğretmenİşlemleriToolStripMenuItem.Size = New System.Drawing.Size(128, 20)
        Me.ÖğretmenİşlemleriToolStripMenuItem.Text = "Öğretmen İşlemleri"
        '
        'ÖğrenciİşlemleriToolStripMenuItem
        '
        Me.ÖğrenciİşlemleriToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ÖğrenciİşlemleriToolStripMenuItem.Name = "ÖğrenciİşlemleriToolStripMenuItem"
        Me.ÖğrenciİşlemleriToolStripMenuItem.Size = New System.Drawing.Size(114, 20)
        Me.ÖğrenciİşlemleriToolStripMenuItem.Text = "Öğrenci İşlemleri"
        '
        'DersEklemeToolStripMenuItem
        '
        Me.DersEklemeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DersEklemeToolStripMenuItem.Name = "DersEklemeToolStripMenuItem"
        Me.DersEklemeToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.DersEklemeToolStripMenuItem.Text = "&Etüt Ekleme"
        '
        'RaporlarToolStripMenuItem
        '
        Me.RaporlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖğrenciListesiToolStripMenuItem, Me.ToolStripSeparator12, Me.ÖğretmenVerecekListesiToolStripMenuItem, Me.ToolStripSeparator14, Me.SonEklenenDerslerToolStripMenuItem, Me.ToolStripSeparator13, Me.SonAlınanÖdemelerToolStripMenuItem, Me.ToolStripSeparator15, Me.SonYapılanÖdemelerToolStripMenuItem, Me.ToolStripSeparator3, Me.DersProgramlarıToolStripMenuItem, Me.ToolStripSeparator19, Me.ÖğrenciListesiToolStripMenuItem1})
        Me.RaporlarToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RaporlarToolStripMenuItem.Name = "RaporlarToolStripMenuItem"
        Me.RaporlarToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.RaporlarToolStripMenuItem.Text = "Raporlar"
        '
        'ÖğrenciListesiToolStripMenuItem
        '
        Me.ÖğrenciListesiToolStripMenuItem.Name = "ÖğrenciListesiToolStripMenuItem"
        Me.ÖğrenciListesiToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ÖğrenciListesiToolStripMenuItem.Text = "Öğrenci Alacak Listesi"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(226, 6)
        '
        'ÖğretmenVerecekListesiToolStripMenuItem
        '
        Me.ÖğretmenVerecekListesiToolStripMenuItem.Name = "ÖğretmenVerecekListesiToolStripMenuItem"
        Me.ÖğretmenVerecekListesiToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ÖğretmenVerecekListesiToolStripMenuItem.Text = "Öğretmen Verecek Listesi"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(226, 6)
        '
        'SonEklenenDerslerToolStripMenuItem
        '
        Me.SonEklenenDerslerToolStripMenuItem.Name = "SonEklenenDerslerToolStripMenuItem"
        Me.SonEklenenDerslerToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SonEklenenDerslerToolStripMenuItem.Text = "Son Eklenen Dersler"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(226, 6)
        '
        'SonAlınanÖdemelerToolStripMenuItem
        '
        Me.SonAlınanÖdemelerToolStripMenuItem.Name = "SonAlınanÖdemelerToolStripMenuItem"
        Me.SonAlınanÖdemelerToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SonAlınanÖdemelerToolStripMenuItem.Text = "Son Alınan Ödemeler"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(226, 6)
        '
        'SonYapılanÖdemelerToolStripMenuItem
        '
        Me.SonYapılanÖdemelerToolStripMenuItem.Name = "SonYapılanÖdemelerToolStripMenuItem"
        Me.SonYapılanÖdemelerToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SonYapılanÖdemelerToolStripMenuItem.Text = "Son Yapılan Ödemeler"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(226, 6)
        '
        'DersProgramlarıToolStripMenuItem
        '
        Me.DersProgramlarıToolStripMenuItem.Name = "DersProgramlarıToolStripMenuItem"
        Me.DersProgramlarıToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.DersProgramlarıToolStripMenuItem.Text = "Öğretmen Ders Programları"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(226, 6)
        '
        'ÖğrenciListesiToolStripMenuItem1
        '
        Me.ÖğrenciListesiToolStripMenuItem1.Name = "ÖğrenciListesiToolStripMenuItem1"
        Me.ÖğrenciListesiToolStripMenuItem1.Size = New System.Drawing.Size(229, 22)
        Me.ÖğrenciListesiToolStripMenuItem1.Text = "Öğrenci Listesi"
        '
        'KasaToolStripMenuItem
        '
        Me.KasaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.KasaToolStripMenuItem.Name = "KasaToolStripMenuItem"
        Me.KasaToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.KasaToolStripMenuItem.Text = "Kasa"
        '
        'AyarlarToolStripMenuItem
        '
        Me.AyarlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArkaplanResmiToolStripMenuItem, Me.ToolStripSeparator1, Me.GirişAyarlarıToolStripMenuItem, Me.ToolStripSeparator11, Me.DersSaatleriToolStripMenuItem, Me.ToolStripSeparator17, Me.YedeklemeİşlemleriToolStripMenuItem})
        Me.AyarlarToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.AyarlarToolStripMenuItem.Name = "AyarlarToolStripMenuItem"
        Me.AyarlarToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.AyarlarToolStripMenuItem.Text = "Ayarlar"
        '
        'ArkaplanResmiToolStripMenuItem
        '
        Me.ArkaplanResmiToolStripMenuItem.Name = "ArkaplanResmiToolStripMenuItem"
        Me.ArkaplanResmiToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ArkaplanResmiToolStripMenuItem.Text = "Arkaplan Resmi"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(184, 6)
        '
        'GirişAyarlarıToolStripMenuItem
        '
        Me.GirişAyarlarıToolStripMenuItem.Name = "GirişAyarlarıToolStripMenuItem"
        Me.GirişAyarlarıToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GirişAyarlarıToolStripMenuItem.Text = "Giriş Ayarları"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(184, 6)
        '
        'DersSaatleriToolStripMenuItem
        '
        Me.DersSaatleriToolStripMenuItem.Name = "DersSaatleriToolStripMenuItem"
        Me.DersSaatleriToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DersSaatleriToolStripMenuItem.Text = "Ders Saatleri"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(184, 6)
        '
        'YedeklemeİşlemleriToolStripMenuItem
        '
        Me.YedeklemeİşlemleriToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VeritabanınıYedekleToolStripMenuItem, Me.ToolStripSeparator18, Me.YedeğiGeriYükleToolStripMenuItem})
        Me.YedeklemeİşlemleriToolStripMenuItem.Name = "YedeklemeİşlemleriToolStripMenuItem"
        Me.YedeklemeİşlemleriToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.YedeklemeİşlemleriToolStripMenuItem.Text = "Yedekleme İşlemleri"
        '
        'VeritabanınıYedekleToolStripMenuItem
        '
        Me.VeritabanınıYedekleToolStripMenuItem.Name = "VeritabanınıYedekleToolStripMenuItem"
        Me.VeritabanınıYedekleToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.VeritabanınıYedekleToolStripMenuItem.Text = "Veritabanını Yedekle"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(184, 6)
        '
        'YedeğiGeriYükleToolStripMenuItem
        '
        Me.YedeğiGeriYükleToolStripMenuItem.Name = "YedeğiGeriYükleToolStripMenuItem"
        Me.YedeğiGeriYükleToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.YedeğiGeriYükleToolStripMenuItem.Text = "Yedeği Geri Yükle"
        '
        'HakkındaToolStripMenuItem
        '
        Me.HakkındaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LisansToolStripMenuItem, Me.ToolStripSeparator7, Me.YardımToolStripMenuItem, Me.ToolStripSeparator8, Me.HakkındaToolStripMenuItem1})
        Me.HakkındaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HakkındaToolStripMenuItem.Name = "HakkındaToolStripMenuItem"
        Me.HakkındaToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.HakkındaToolStripMenuItem.Text = "Hakkında"
        '
        'LisansToolStripMenuItem
        '
        Me.LisansToolStripMenuItem.Name = "LisansToolStripMenuItem"
        Me.LisansToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LisansToolStripMenuItem.Text = "Lisans"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(123, 6)
        '
        'YardımToolStripMenuItem
        '
        Me.YardımToolStripMenuItem.Name = "YardımToolStripMenuItem"
        Me.YardımToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.YardımToolStripMenuItem.Text = "Yardım"
        Me.YardımToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(123, 6)
        Me.ToolStripSeparator8.Visible = False
        '
        'HakkındaToolStripMenuItem1
        '
        Me.HakkındaToolStripMenuItem1.Name = "HakkındaToolStripMenuItem1"
        Me.HakkındaToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.HakkındaToolStripMenuItem1.Text = "Hakkında"
        '
        'ÇIKIŞToolStripMenuItem
        '
        Me.ÇIKIŞToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ÇIKIŞToolStripMenuItem.Name = "ÇIKIŞToolStripMenuItem"
        Me.ÇIKIŞToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ÇIKIŞToolStripMenuItem.Text = "ÇIKIŞ"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(781, 258)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DersEklemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RaporlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖğrenciListesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HakkındaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LisansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YardımToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HakkındaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyarlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArkaplanResmiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÇIKIŞToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tssogrencisayisi As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tssogretmensayisi As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsstoplamders As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsstoplamucret As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsstoplamalinan As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsstoplamkalan As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ÖğretmenVerecekListesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssodenecek As System.Windows.Forms.ToolStripLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GirişAyarlarıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DersSaatleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SonEklenenDerslerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SonAlınanÖdemelerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SonYapılanÖdemelerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsskazanc As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ÖğretmenİşlemleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖğrenciİşlemleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DersProgramlarıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YedeklemeİşlemleriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeritabanınıYedekleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YedeğiGeriYükleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ÖğrenciListesiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
