Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Covers the money flows: a taken lesson recorded with shares scaled by hours, and the warning for
''' a student with nothing planned. It deletes rows from the three recent lists after a
''' confirmation, checks that settled teachers drop off the list of teachers owed, and works the
''' cash book's entry, deletion, date range, grouping and description suggestions. Results are
''' checked in the grids, the main status bar and the tables read with Satirlar, each fact starting
''' from Ui.Run's fresh data file.
''' </summary>
Public Class ParaTests
    ''' <summary>
    ''' Formatted once in the current culture, matching how dates come back from both the grids and
    ''' Satirlar.
    ''' </summary>
    Private Shared ReadOnly Bugun As String = Today.ToShortDateString()

    <Fact>
    Public Sub LessonIsRecordedWithFeeAndSharesScaledByTheHours()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   App.Forms.Form1.DersEklemeToolStripMenuItem.PerformClick()
                   ' The recent-lessons list is opened before the lesson is added and is expected
                   ' to show it afterwards.
                   App.Forms.frmetutekle.btnsonetutler.PerformClick()
                   Etut("ALİ", "MATEMATİK", "2,5 SAAT")
                   ' 2,5 hours at 40, 25 and 15 per hour are stored as 100, 62,5 and 37,5, and the
                   ' hours are stored as a bare number.
                   Assert.Equal({"1|" & Bugun & "|MATEMATİK|1|2,5|100|62,5|37,5|ALİ YILMAZ"}, Satirlar("select alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci from tblalinandersler"))
                   Assert.Equal("ALİ YILMAZ adlı öğrenciye AHMET KAYA adlı öğretmenden 2,5 SAAT MATEMATİK dersi eklendi.", App.Forms.frmetutekle.lblbilgi.Text)
                   ' The recent list writes the hours with "Saat", unlike the "SAAT" of the
                   ' picker.
                   Assert.Equal({"1|" & Bugun & "|ALİ YILMAZ|MATEMATİK|2,5 Saat"}, Gorunen(App.Forms.frmsonetutler.DataGridView3))
                   Assert.Equal("Ders Ücreti : 100 TL", App.Forms.Form1.tsstoplamucret.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentWithNoPlannedLessonGetsTheWarning()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   App.Forms.Form1.DersEklemeToolStripMenuItem.PerformClick()
                   ' A student with no planned lesson gets one warning, and the lesson grid stays
                   ' empty.
                   Tikla(App.Forms.frmetutekle.DataGridView2, 0)
                   Assert.Equal({"DİKKAT!: Öğrenciye ders tanımlanmamış. Lütfen Öğrenci İşleri menüsünden öğrenciye alınacak ders tanımlayınız."}, Ui.Messages)
                   Assert.Equal(0, App.Forms.frmetutekle.DataGridView3.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecentListsDeleteTheSelectedRowAfterTheQuestion()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   ' Two payments, two lessons of 1 and 2 hours, and two teacher payments fill the
                   ' three recent lists.
                   Odeme("30")
                   Odeme("45")
                   Etut("ALİ", "MATEMATİK", "1 SAAT")
                   Etut("ALİ", "MATEMATİK", "2 SAAT")
                   Dim f1 = App.Forms.Form1
                   f1.ÖğretmenİşlemleriToolStripMenuItem.PerformClick()
                   Tikla(App.Forms.frmogretmen.DataGridView2, 0)
                   OgretmenOdeme("20")
                   OgretmenOdeme("35")

                   f1.SonEklenenDerslerToolStripMenuItem.PerformClick()
                   Dim dersler = App.Forms.frmsonetutler.DataGridView3
                   Assert.Equal(2, dersler.RowCount)
                   Assert.True(App.Forms.frmsonetutler.SeçiliDersiSilToolStripMenuItem.Available)
                   dersler.CurrentCell = dersler.Rows(0).Cells(1)
                   ' Answering No leaves both rows in place.
                   Ui.Answers.Enqueue(DialogResult.No)
                   App.Forms.frmsonetutler.SeçiliDersiSilToolStripMenuItem.PerformClick()
                   Assert.Equal(2, dersler.RowCount)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   ' Yes deletes row 0, the 1-hour lesson, leaving 2 hours, so the fee is 2×40 =
                   ' 80.
                   App.Forms.frmsonetutler.SeçiliDersiSilToolStripMenuItem.PerformClick()
                   Assert.Equal({"1|" & Bugun & "|ALİ YILMAZ|MATEMATİK|2 Saat"}, Gorunen(dersler))
                   Assert.Equal("Ders Ücreti : 80 TL", f1.tsstoplamucret.Text)

                   f1.SonAlınanÖdemelerToolStripMenuItem.PerformClick()
                   Dim odemeler = App.Forms.frmsonodemeler.DataGridView3
                   Assert.Equal({Bugun & "|ALİ YILMAZ|VELİ YILMAZ|30 TL", Bugun & "|ALİ YILMAZ|VELİ YILMAZ|45 TL"}, Gorunen(odemeler))
                   ' Row 1 is the 45 payment; once it is deleted, only 30 has been received.
                   odemeler.CurrentCell = odemeler.Rows(1).Cells(1)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   App.Forms.frmsonodemeler.SeçiliÖdemeyiSilToolStripMenuItem.PerformClick()
                   Assert.Equal({Bugun & "|ALİ YILMAZ|VELİ YILMAZ|30 TL"}, Gorunen(odemeler))
                   Assert.Equal("Alınan Ücret : 30 TL", f1.tsstoplamalinan.Text)

                   f1.SonYapılanÖdemelerToolStripMenuItem.PerformClick()
                   Dim yapilan = App.Forms.frmogretmenodemelistesi.DataGridView3
                   Assert.Equal({Bugun & "|AHMET KAYA|MATEMATİK|20 TL", Bugun & "|AHMET KAYA|MATEMATİK|35 TL"}, Gorunen(yapilan))
                   ' Deleting the 20 payment leaves 35 paid; with 2×25 = 50 now owed, 15 remains.
                   yapilan.CurrentCell = yapilan.Rows(0).Cells(1)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   App.Forms.frmogretmenodemelistesi.SeçiliÖdemeyiSilToolStripMenuItem.PerformClick()
                   Assert.Equal({Bugun & "|AHMET KAYA|MATEMATİK|35 TL"}, Gorunen(yapilan))
                   Assert.Equal("Öğretmene Ödenecek : 15 TL", f1.tssodenecek.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TeacherOwedListHidesSettledTeachers_AndOpensTheTeachersPayments()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogretmen("ZEYNEP", "AK", "FİZİK")
                   Ogretmen("BURAK", "ER", "KİMYA")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                   PlanliDers("FİZİK", "ZEYNEP AK", "40", "30")
                   PlanliDers("KİMYA", "BURAK ER", "40", "10")
                   Etut("ALİ", "MATEMATİK", "1 SAAT")
                   Etut("ALİ", "FİZİK", "1 SAAT")
                   Etut("ALİ", "KİMYA", "1 SAAT")
                   ' Row 2 of the teacher list is BURAK, owed 1×10, so paying 10 settles him.
                   Tikla(App.Forms.frmogretmen.DataGridView2, 2)
                   OgretmenOdeme("10")
                   App.Forms.frmogretmen.Close()
                   App.Forms.Form1.ÖğretmenVerecekListesiToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmogretmenodeme
                   ' Blank cells are dropped before comparing; BURAK, now settled, is missing, and
                   ' ZEYNEP (30) comes before AHMET (25).
                   Assert.Equal({"ZEYNEP AK|FİZİK|30 TL", "AHMET KAYA|MATEMATİK|25 TL"}, Gorunen(f.DataGridView3).Select(Function(s) String.Join("|", s.Split("|"c).Where(Function(c) c <> ""))))
                   ' Double-clicking AHMET opens his teacher form on its second tab, with the 25
                   ' still owed.
                   Tikla(f.DataGridView3, 1, cift:=True)
                   Dim o = App.Forms.frmogretmen
                   Assert.True(o.Visible)
                   Assert.Equal(1, o.TabControl1.SelectedIndex)
                   Assert.Equal("AHMET", o.txtadi.Text)
                   Assert.Equal("25 TL", o.txtkalan.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CashBookAddsDeletesGroupsAndSuggests()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   Odeme("100")
                   App.Forms.Form1.KasaToolStripMenuItem.PerformClick()
                   Dim k = App.Forms.frmkasa
                   Assert.Equal({Bugun & "|GİRİŞ|100 TL|Özel Ders Ücreti (ALİ YILMAZ)"}, Gorunen(k.DataGridView2))
                   ' Saving with no type, amount or description gives one error box.
                   k.btnkaydet.PerformClick()
                   Assert.Equal({"HATA!: Lütfen tüm alanları doldurunuz."}, Ui.Messages)
                   k.cmbislemtipi.SelectedItem = "ÇIKIŞ"
                   ' "4O" ends in a letter O, so saving throws instead of showing an error box.
                   k.txttutar.Text = "4O"
                   k.cmbaciklama.Text = "KIRTASİYE"
                   Assert.ThrowsAny(Of Exception)(AddressOf k.btnkaydet.PerformClick)
                   k.txttutar.Text = "40"
                   k.btnkaydet.PerformClick()
                   ' This entry is dated three days back, outside the range shown until the start
                   ' date moves.
                   k.DateTimePicker1.Value = Today.AddDays(-3)
                   k.cmbislemtipi.SelectedItem = "GİRİŞ"
                   k.txttutar.Text = "15"
                   k.cmbaciklama.Text = "BAĞIŞ"
                   k.btnkaydet.PerformClick()
                   ' Only typed descriptions become suggestions; they are sorted before comparing.
                   Assert.Equal({"BAĞIŞ", "KIRTASİYE"}, k.cmbaciklama.Items.Cast(Of Object).Select(Function(i) i.ToString()).OrderBy(Function(i) i))
                   Assert.Equal({Bugun & "|GİRİŞ|100 TL|Özel Ders Ücreti (ALİ YILMAZ)", Bugun & "|ÇIKIŞ|40 TL|KIRTASİYE"}, Gorunen(k.DataGridView2))
                   ' Today's balance is 100 in and 40 out, which gives 60.
                   Assert.Equal("60 TL", k.lblgunlukkasa.Text)
                   ' Moving the start date five days back brings in the older entry: 100+15 = 115
                   ' in, and 115 − 40 = 75 in total.
                   k.DateTimePicker2.Value = Today.AddDays(-5)
                   Assert.Equal(3, k.DataGridView2.RowCount)
                   Assert.Equal("115 TL", k.lblgunlukgiris.Text)
                   Assert.Equal("KASA" & vbNewLine & "75 TL", k.lbltoplamkasa.Text)
                   ' Grouping puts both GİRİŞ rows before the ÇIKIŞ row; Cells(2) is read
                   ' directly, so hidden columns count in its index.
                   k.CheckBox1.Checked = True
                   Assert.Equal({"GİRİŞ", "GİRİŞ", "ÇIKIŞ"}, k.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString()))
                   ' Row 2 is now the KIRTASİYE outflow, and deleting it also drops its
                   ' description from the suggestions.
                   k.DataGridView2.CurrentCell = k.DataGridView2.Rows(2).Cells(1)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   k.SeçiliKaydıSilToolStripMenuItem.PerformClick()
                   Assert.Equal(2, k.DataGridView2.RowCount)
                   Assert.Equal({"BAĞIŞ"}, k.cmbaciklama.Items.Cast(Of Object).Select(Function(i) i.ToString()))
               End Sub)
    End Sub
End Class
