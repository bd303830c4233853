Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Exercises the teacher form: saving and reloading a weekly programme grid, typing rules, paying a
''' teacher, and seeing that payment in the cash book and the recent-payments list. The last fact
''' checks the all-teachers programme view filtered by day. Each fact logs in inside Ui.Run's fresh
''' copy of data.mdb and checks both the forms and the tables.
''' </summary>
Public Class OgretmenTests
    <Fact>
    Public Sub TeacherSavedWithProgrammeCellsComesBackTheSame()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   ' The returned id is later compared with the id label of the reloaded teacher.
                   Dim id = Ogretmen("AHMET", "KAYA", "MATEMATİK", 1, 1, "ETÜT", 15, 7, "TOPLANTI")
                   Dim f = App.Forms.frmogretmen
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(13).Cells(2)
                   f.ÖğrenciEkleToolStripMenuItem.PerformClick()
                   ' Double-clicking the first student in the picker writes that student's name
                   ' into the selected cell and enables save.
                   Tikla(App.Forms.frmogrenciekleme.DataGridView2, 0, cift:=True)
                   Assert.True(f.btnkaydet.Enabled)
                   f.btnkaydet.PerformClick()
                   ' Programme columns are numbered row × 7 + cell + 1. Row 0 cell 0 is aln1, row
                   ' 13 cell 2 is 91+3 = aln94, row 14 cell 6 is 98+7 = aln105, and the empty row
                   ' 0 cell 1 is aln2.
                   Assert.Equal({"AHMET|KAYA|MATEMATİK|ETÜT|ALİ YILMAZ|TOPLANTI|"}, Satirlar("select alnadi,alnsoyadi,alnbransi,aln1,aln94,aln105,aln2 from tblogretmen"))
                   f.btnyeni.PerformClick()
                   Assert.Equal("", f.DataGridView1.Rows(0).Cells(0).Value)
                   ' Names come out upper-cased with the Turkish dotted İ, and phones keep digits
                   ' only, so "0532a-1" becomes "05321".
                   Yaz(f.txtadi, "can i")
                   Yaz(f.txttelefonu, "0532a-1")
                   Assert.Equal("CAN İ|05321", f.txtadi.Text & "|" & f.txttelefonu.Text)
                   ' Clicking the saved teacher replaces the half-typed new one.
                   Tikla(f.DataGridView2, 0)
                   Assert.Equal(id, f.lblogretmenid.Text)
                   Assert.Equal("AHMET", f.txtadi.Text)
                   Assert.Equal("ETÜT", f.DataGridView1.Rows(0).Cells(0).Value)
                   Assert.Equal("ALİ YILMAZ", f.DataGridView1.Rows(13).Cells(2).Value)
                   Assert.Equal("TOPLANTI", f.DataGridView1.Rows(14).Cells(6).Value)
                   ' Filled programme cells are coloured light green.
                   Assert.Equal(Color.LightGreen, f.DataGridView1.Rows(14).Cells(6).Style.BackColor)
                   ' Rows are hourly from 08:00, so row 6 is 14:00.
                   Assert.Equal("14:00", f.DataGridView1.Rows(6).HeaderCell.Value)
                   Assert.Equal("Öğretmen Sayısı : 1", App.Forms.Form1.tssogretmensayisi.Text)
                   ' With the branch cleared, the next save is refused with one error box.
                   f.cmbbransi.Text = ""
                   f.btnkaydet.PerformClick()
                   Assert.Equal({"HATA!: ADI, SOYADI ve BRANŞI alanları boş bırakılamaz."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PaymentAndGivenLessonsShowInTheTeachersTotals()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   App.Forms.Form1.ÖğretmenİşlemleriToolStripMenuItem.PerformClick()
                   ' Payment stays disabled until a teacher is chosen.
                   Assert.False(App.Forms.frmogretmen.btnodeme.Enabled)
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                   Etut("ALİ", "MATEMATİK", "2 SAAT")
                   App.Forms.Form1.ÖğretmenİşlemleriToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmogretmen
                   Tikla(f.DataGridView2, 0)
                   OgretmenOdeme("")
                   Assert.Equal({"HATA!: Lütfen ödeme tutarını giriniz."}, Ui.Messages)
                   ' Only digits are kept, so "3a0" pays 30.
                   Yaz(f.txtodemetutari, "3a0")
                   f.btnodeme.PerformClick()
                   Dim bugun = Today.ToShortDateString()
                   ' Two hours at a share of 25 give 50 owed; 50 − 30 leaves 20.
                   Assert.Equal({bugun & "|ALİ YILMAZ|MATEMATİK|2 SAAT|50 TL"}, Gorunen(f.DataGridView3))
                   Assert.Equal({bugun & "|30 TL"}, Gorunen(f.DataGridView4))
                   Assert.Equal("50 TL", f.txttoplam.Text)
                   Assert.Equal("30 TL", f.txtodenen.Text)
                   Assert.Equal("20 TL", f.txtkalan.Text)
                   Assert.Equal("Öğretmene Ödenecek : 20 TL", App.Forms.Form1.tssodenecek.Text)
                   ' The payment row carries teacher id 1 and the bare amount, without TL.
                   Assert.Equal({bugun & "|1|AHMET KAYA|MATEMATİK|30"}, Satirlar("select alntarih,alnogretmenid,alnogretmen,alnbransi,alntutar from tblogretmenodeme"))
                   App.Forms.Form1.KasaToolStripMenuItem.PerformClick()
                   Assert.Equal({bugun & "|ÇIKIŞ|30 TL|Öğretmen Ödeme (AHMET KAYA)"}, Gorunen(App.Forms.frmkasa.DataGridView2))
                   ' Generated cash-book descriptions are not offered as suggestions.
                   Assert.Empty(App.Forms.frmkasa.cmbaciklama.Items)
                   App.Forms.Form1.SonYapılanÖdemelerToolStripMenuItem.PerformClick()
                   Assert.Equal({bugun & "|AHMET KAYA|MATEMATİK|30 TL"}, Gorunen(App.Forms.frmogretmenodemelistesi.DataGridView3))
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgrammesAtAGlanceShowEachTeachersCellsForTheChosenDay()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   ' The numbers are a 1-based hour row and day column, as the first fact's cells
                   ' show: (2, 3) is 09:00 on the day at index 2.
                   Ogretmen("ZEYNEP", "AK", "FİZİK", 2, 3, "ALİ", 15, 3, "CAN")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK", 1, 3, "AYŞE", 1, 4, "EMRE")
                   App.Forms.Form1.DersProgramlarıToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmogretmentoplu
                   f.cmbgun.SelectedIndex = 2
                   Dim g = f.DataGridView1
                   Assert.Equal("08:00", g.Columns(2).HeaderText)
                   Assert.Equal("22:00", g.Columns(16).HeaderText)
                   ' Each row is name, branch and 15 hourly cells from 08:00 to 22:00, so 16
                   ' separators; ZEYNEP's ALİ sits at 09:00 and CAN at 22:00.
                   Assert.Equal({"AHMET KAYA|MATEMATİK|AYŞE" & New String("|"c, 14), "ZEYNEP AK|FİZİK||ALİ" & New String("|"c, 13) & "CAN"}, Gorunen(g))
                   f.cmbgun.SelectedIndex = 3
                   ' On the day at index 3, only AHMET's EMRE at 08:00 appears, and ZEYNEP's row
                   ' is empty.
                   Assert.Equal({"AHMET KAYA|MATEMATİK|EMRE" & New String("|"c, 14), "ZEYNEP AK|FİZİK" & New String("|"c, 15)}, Gorunen(g))
               End Sub)
    End Sub
End Class
