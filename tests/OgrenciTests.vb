Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Drives the student form and the student and debt lists by clicking and typing. It then checks
''' what the grids, labels and main status bar show against rows read back with Satirlar from the
''' test's own copy of data.mdb. Every fact runs inside Ui.Run, which copies the data file into a
''' fresh folder and drops every default form, so the numbering asserted here starts again at 1 in
''' each fact. Message boxes are answered by queuing a DialogResult in Ui.Answers before the click
''' that raises them; with nothing queued, the first button is pressed.
''' </summary>
Public Class OgrenciTests
    <Fact>
    Public Sub NewStudentTakesTheNextNumberAndAnEmptyClassIsRefused()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   ' The first student saved gets number 1, and Ogrenci is expected to return the
                   ' number the form shows.
                   Assert.Equal("1", Ogrenci("ALİ", "YILMAZ", "9.SINIF"))
                   Assert.Equal("2", Ogrenci("AYŞE", "DEMİR", "10.SINIF"))
                   ' Each of the form's buttons can be clicked: its centre lies in the client area.
                   Dim f = App.Forms.frmogrenci
                   Assert.All(f.Controls.OfType(Of Button), Sub(b) Assert.True(f.ClientRectangle.Contains(b.Left + b.Width \ 2, b.Top + b.Height \ 2), b.Name))
                   ' After two saves tblayar holds 3, the number the next student would take.
                   Assert.Equal({"3"}, Satirlar("select alnnumara from tblayar"))
                   ' An empty class is refused: no number comes back, exactly one error box is
                   ' recorded, and the table still holds only the two earlier students.
                   Assert.Equal("", Ogrenci("CAN", "ÖZ", ""))
                   Assert.Equal({"HATA!: ADI, SOYADI ve SINIFI alanları boş bırakılamaz."}, Ui.Messages)
                   Assert.Equal({"1|ALİ|YILMAZ|9.SINIF", "2|AYŞE|DEMİR|10.SINIF"}, Satirlar("select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci order by alnono"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PickedStudentLoadsWithLessonsPaymentsAndTotals_AndAnEditedNameIsCarriedOn()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogretmen("ZEYNEP", "AK", "FİZİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   ' Planned MATEMATİK costs 40 with 25 to the teacher, and FİZİK costs 30 with
                   ' 20; the institution keeps the difference, 15 and 10.
                   PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                   PlanliDers("FİZİK", "ZEYNEP AK", "30", "20")
                   Odeme("70")
                   ' Two hours of MATEMATİK and one of FİZİK are taken, so 2×40 + 1×30 = 110 is
                   ' owed against the 70 paid.
                   Etut("ALİ", "MATEMATİK", "2 SAAT")
                   Etut("ALİ", "FİZİK", "1 SAAT")
                   Ogrenci("AYŞE", "DEMİR", "10.SINIF")
                   Dim f = App.Forms.frmogrenci
                   ' ALİ loads as student 1, though AYŞE was saved after him.
                   Sec("ALİ")
                   Assert.Equal("1", f.lblogrencino.Text)
                   Assert.Equal("ALİ", f.txtadi.Text)
                   Assert.Equal("VELİ YILMAZ", f.txtvelisi.Text)
                   ' Planned lessons show fee, teacher share and institution share in TL: 40−25 =
                   ' 15 and 30−20 = 10.
                   Assert.Equal({"MATEMATİK|AHMET KAYA|40 TL|25 TL|15 TL", "FİZİK|ZEYNEP AK|30 TL|20 TL|10 TL"}, Gorunen(f.DataGridView2))
                   Assert.Equal(2, f.DataGridView3.RowCount)
                   ' Shares scale by hours taken: AHMET 2×25 = 50, ZEYNEP 1×20 = 20, and the
                   ' institution 2×15 + 1×10 = 40.
                   Assert.Equal("(AHMET KAYA 50 TL, ZEYNEP AK 20 TL, KURUM 40 TL)", f.lblistatistik.Text)
                   ' DataGridView1 holds the single payment of 70; DataGridView3 above holds the
                   ' two lessons taken.
                   Assert.Equal(1, f.DataGridView1.RowCount)
                   Assert.Equal("110 TL", f.txttoplamucret.Text)
                   Assert.Equal("70 TL", f.txttoplamalinan.Text)
                   ' The balance is the fee total minus the amount paid: 110 − 70 = 40.
                   Assert.Equal("40 TL", f.txttoplamkalan.Text)
                   f.txtadi.Text = "VELİ"
                   ' Saving a new first name must carry the new full name into the lesson and
                   ' payment rows already stored under the old one.
                   f.btnkaydet.PerformClick()
                   Assert.Equal({"VELİ YILMAZ", "VELİ YILMAZ"}, Satirlar("select alnogrenci from tblalinandersler"))
                   ' The guardian column already read VELİ YILMAZ, as the loaded form showed, so
                   ' after the rename both columns match.
                   Assert.Equal({"VELİ YILMAZ|VELİ YILMAZ"}, Satirlar("select alnogrenci,alnvelisi from tblodeme"))
                   ' A student saved with no address fails to load, and the next one still loads.
                   Calistir("update tblogrenci set alnadres=null where alnono=2")
                   ' Any exception type satisfies this check.
                   Assert.ThrowsAny(Of Exception)(Sub() Sec("AYŞE"))
                   Sec("VELİ")
                   Assert.Equal("VELİ", f.txtadi.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentIsDeletedOnlyWithAZeroBalance()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   Etut("ALİ", "MATEMATİK", "1 SAAT")
                   Dim f = App.Forms.frmogrenci
                   Sec("ALİ")
                   f.btnsil.PerformClick()
                   Assert.Equal({"HATA: Öğrencinin hesabı sıfırlanmadığı için bu kayıt silinemez."}, Ui.Messages)
                   Odeme("40")
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.btnsil.PerformClick()
                   Assert.Empty(Satirlar("select * from tblogrenci"))
                   Assert.Empty(Satirlar("select * from tblalinacakdersler"))
                   Assert.Equal("", f.lblogrencino.Text)
                   Assert.Equal("Öğrenci Sayısı : 0", App.Forms.Form1.tssogrencisayisi.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlannedLessonsListBranchesAndTeachers_RefuseADuplicate_AndCancel()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   Ogretmen("BURAK", "ER", "MATEMATİK")
                   Ogretmen("ZEYNEP", "AK", "FİZİK")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   Dim f = App.Forms.frmogrenci
                   ' Each branch is listed once and sorted, even though two teachers teach
                   ' MATEMATİK.
                   Assert.Equal({"FİZİK", "MATEMATİK"}, f.cmbders.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   f.cmbders.SelectedItem = "MATEMATİK"
                   ' Choosing a branch narrows the teacher list to that branch's teachers.
                   Assert.Equal({"AHMET KAYA", "BURAK ER"}, f.cmbogretmen.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   f.txtdersucreti.Text = "50"
                   f.txtogretmene.Text = "30"
                   ' The institution's share is filled in as the fee minus the teacher's share, 50
                   ' − 30 = 20, without a save.
                   Assert.Equal("20", f.txtkuruma.Text)
                   PlanliDers("MATEMATİK", "AHMET KAYA", "50", "30")
                   ' The same teacher and branch a second time is refused whatever the fee, so
                   ' only the first row stays.
                   PlanliDers("MATEMATİK", "AHMET KAYA", "60", "30")
                   Assert.Equal({"HATA!: Öğrenciye AHMET KAYA adlı öğretmenden MATEMATİK dersi zaten tanımlanmış."}, Ui.Messages)
                   ' alnogrtid is 1, AHMET KAYA's id as the first teacher saved.
                   Assert.Equal({"1|MATEMATİK|AHMET KAYA|50|30|20|1"}, Satirlar("select alnogrencino,alnders,alnogretmen,alndersucreti,alnogretmene,alnkuruma,alnogrtid from tblalinacakdersler"))
                   ' A teacher renamed after the list was filled is not found, and the next lesson is still added.
                   f.cmbders.SelectedItem = "MATEMATİK"
                   Calistir("update tblogretmen set alnadi='BORA' where alnadi='BURAK'")
                   ' The item is picked from the list filled before the rename, which still reads
                   ' BURAK ER.
                   f.cmbogretmen.SelectedItem = "BURAK ER"
                   f.txtdersucreti.Text = "70"
                   f.txtogretmene.Text = "30"
                   Assert.ThrowsAny(Of Exception)(AddressOf f.btnyeniders.PerformClick)
                   ' The failed add leaves the form usable for the next lesson.
                   PlanliDers("FİZİK", "ZEYNEP AK", "60", "30")
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   ' Each cancel needs its own queued Yes; row 1 (FİZİK) is cancelled first, then
                   ' row 0.
                   f.DataGridView2.CurrentCell = f.DataGridView2.Rows(1).Cells(1)
                   f.SeçiliDersiİptalEtToolStripMenuItem.PerformClick()
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.DataGridView2.CurrentCell = f.DataGridView2.Rows(0).Cells(1)
                   f.SeçiliDersiİptalEtToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.DataGridView2.RowCount)
                   Assert.Empty(Satirlar("select * from tblalinacakdersler"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PaymentGoesIntoTheCashBook_AndCancellingItUpdatesTheTotals()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   ' The amount uses a comma decimal separator, parsed in the current culture.
                   Odeme("75,5")
                   Dim f = App.Forms.frmogrenci
                   Dim bugun = Today.ToShortDateString()
                   ' Satirlar turns stored values into text with ToString, so the date and 75,5
                   ' come back in the same culture format the test builds.
                   Assert.Equal({"1|" & bugun & "|75,5"}, Satirlar("select alnogrencinumara,alntarih,alntutar from tblodeme"))
                   ' Each payment also writes a GİRİŞ cash-book entry named after the student.
                   Assert.Equal({bugun & "|GİRİŞ|75,5|Özel Ders Ücreti (ALİ YILMAZ)"}, Satirlar("select alntarih,alnislemtipi,alntutar,alnaciklama from tblkasa"))
                   Assert.Equal("75,5 TL", f.txttoplamalinan.Text)
                   ' With no lessons taken, the balance is 0 − 75,5, shown as negative.
                   Assert.Equal("-75,5 TL", f.txttoplamkalan.Text)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(1)
                   f.SeçiliÖdemeyiİptalEtToolStripMenuItem.PerformClick()
                   Assert.Equal(0, f.DataGridView1.RowCount)
                   Assert.Equal("0 TL", f.txttoplamalinan.Text)
                   ' Cancelling also refreshes the received total on the main form's status bar.
                   Assert.Equal("Alınan Ücret : 0 TL", App.Forms.Form1.tsstoplamalinan.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancellingACompletedLessonUpdatesTheTotals()
        Ui.Run(Sub()
                   OgretmenVeOgrenci()
                   Etut("ALİ", "MATEMATİK", "1,5 SAAT")
                   Dim f = App.Forms.frmogrenci
                   Sec("ALİ")
                   ' 1,5 hours at 40, 25 and 15 per hour give 60, 37,5 and 22,5 TL.
                   Assert.Equal({Today.ToShortDateString() & "|MATEMATİK|AHMET KAYA|1,5 SAAT|60 TL|37,5 TL|22,5 TL"}, Gorunen(f.DataGridView3))
                   Assert.Equal("60 TL", f.txttoplamucret.Text)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.DataGridView3.CurrentCell = f.DataGridView3.Rows(0).Cells(1)
                   ' This cancel item acts on the taken-lessons grid, DataGridView3, not on the
                   ' planned-lessons grid.
                   f.SeçiliDersiİptalEtToolStripMenuItem1.PerformClick()
                   Assert.Equal(0, f.DataGridView3.RowCount)
                   Assert.Equal("0 TL", f.txttoplamucret.Text)
                   Assert.Equal("Ders Ücreti : 0 TL", App.Forms.Form1.tsstoplamucret.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StudentListFiltersByEachBox_AndADoubleClickOpensTheStudent()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogrenci("ALİ", "YILMAZ", "9.SINIF")
                   App.Forms.frmogrenci.txttelefonu.Text = "5551"
                   App.Forms.frmogrenci.txtvelitelefonu.Text = "5661"
                   ' The phones are set after the first save, so this second save updates the same
                   ' student.
                   App.Forms.frmogrenci.btnkaydet.PerformClick()
                   Ogrenci("AYŞE", "DEMİR", "10.SINIF")
                   App.Forms.frmogrenci.txttelefonu.Text = "5552"
                   App.Forms.frmogrenci.txtvelitelefonu.Text = "5662"
                   App.Forms.frmogrenci.btnkaydet.PerformClick()
                   App.Forms.frmogrenci.Close()
                   App.Forms.Form1.ÖğrenciListesiToolStripMenuItem1.PerformClick()
                   Dim f = App.Forms.frmogrenciliste
                   Assert.Equal(2, f.DataGridView3.RowCount)
                   ' Each filter box is tried alone: its text narrows the list to AYŞE DEMİR, and
                   ' it is cleared before the next box so that no two filters combine.
                   ' Array.IndexOf pairs each box with its text.
                   For Each kutu In {f.txtadisoyadi, f.txtsinifi, f.txttel, f.txtvelisi, f.txtvelitel}
                       kutu.Text = {"AYŞE D", "10", "5552", "VELİ D", "5662"}(Array.IndexOf({f.txtadisoyadi, f.txtsinifi, f.txttel, f.txtvelisi, f.txtvelitel}, kutu))
                       ' Cells(2) is read directly rather than through Gorunen, so hidden columns
                       ' count in its index.
                       Assert.Equal({"AYŞE DEMİR"}, f.DataGridView3.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString()))
                       kutu.Text = ""
                   Next
                   ' Row 1 is AYŞE, the second student, hence number 2 on the opened form.
                   Tikla(f.DataGridView3, 1, cift:=True)
                   Assert.True(App.Forms.frmogrenci.Visible)
                   Assert.Equal("2", App.Forms.frmogrenci.lblogrencino.Text)
                   Assert.Equal("AYŞE", App.Forms.frmogrenci.txtadi.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DebtListShowsBalancesOwed_AndADoubleClickOpensTheStudent()
        Ui.Run(Sub()
                   Ui.Login("deneme", "deneme")
                   Ogretmen("AHMET", "KAYA", "MATEMATİK")
                   ' Each student takes one hour of MATEMATİK at 40, so each starts 40 in debt.
                   For Each ad In {"ALİ", "AYŞE", "CAN"}
                       Ogrenci(ad, "YILMAZ", "9.SINIF")
                       PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
                       Etut(ad, "MATEMATİK", "1 SAAT")
                   Next
                   Sec("AYŞE")
                   Odeme("30")
                   Sec("CAN")
                   ' AYŞE pays 30 and still owes 10; CAN pays 40 and owes nothing.
                   Odeme("40")
                   App.Forms.frmogrenci.Close()
                   App.Forms.Form1.ÖğrenciListesiToolStripMenuItem.PerformClick()
                   Dim f = App.Forms.frmalacaklistesi
                   ' Only the name cells and the TL cells of each row are kept; CAN, with no
                   ' balance, does not appear.
                   Assert.Equal({"ALİ YILMAZ|40 TL", "AYŞE YILMAZ|10 TL"}, Gorunen(f.DataGridView3).Select(Function(s) String.Join("|", s.Split("|"c).Where(Function(c) c = "ALİ YILMAZ" OrElse c = "AYŞE YILMAZ" OrElse c.EndsWith(" TL")))))
                   ' Row 1 of the debt list is AYŞE, who opens with her 10 TL still owed.
                   Tikla(f.DataGridView3, 1, cift:=True)
                   Assert.Equal("AYŞE", App.Forms.frmogrenci.txtadi.Text)
                   Assert.Equal("10 TL", App.Forms.frmogrenci.txttoplamkalan.Text)
               End Sub)
    End Sub
End Class
