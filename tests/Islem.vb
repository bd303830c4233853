Imports System.Reflection
Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' The steps a user takes in the program's forms, shared by the tests: each goes through the
''' menus, boxes and buttons of the forms themselves.
''' </summary>
Public Module Islem
    ''' <summary>Makes a grid row current and clicks (or double-clicks) it, as the mouse does.</summary>
    Public Sub Tikla(ByVal grid As DataGridView, ByVal row As Integer, Optional ByVal cift As Boolean = False)
        Dim column = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index
        grid.CurrentCell = grid.Rows(row).Cells(column)
        Dim args As New DataGridViewCellEventArgs(column, row)
        GetType(DataGridView).GetMethod(If(cift, "OnCellDoubleClick", "OnCellClick"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {args})
    End Sub

    ''' <summary>Types into a box key by key, each key reaching it as the keyboard's WM_CHAR.</summary>
    Public Sub Yaz(ByVal kutu As Control, ByVal metin As String)
        For Each c In metin
            Dim m = Message.Create(kutu.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kutu, {m})
        Next
    End Sub

    ''' <summary>Saves a teacher in Öğretmen İşlemleri; cells are (period, day, text).</summary>
    Public Function Ogretmen(ByVal adi As String, ByVal soyadi As String, ByVal brans As String, ParamArray hucreler() As Object) As String
        App.Forms.Form1.ÖğretmenİşlemleriToolStripMenuItem.PerformClick()
        Dim f = App.Forms.frmogretmen
        f.btnyeni.PerformClick()
        f.txtadi.Text = adi
        f.txtsoyadi.Text = soyadi
        f.cmbbransi.Text = brans
        For i = 0 To hucreler.Length - 1 Step 3
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(hucreler(i) - 1).Cells(hucreler(i + 1) - 1)
            App.Forms.frmaciklamaekle.Show()
            App.Forms.frmaciklamaekle.txtaciklama.Text = hucreler(i + 2)
            App.Forms.frmaciklamaekle.Button1.PerformClick()
        Next
        f.btnkaydet.PerformClick()
        Return f.lblogretmenid.Text
    End Function

    ''' <summary>Logs in at the office and saves a teacher, a student and the student's planned lesson with him.</summary>
    Public Sub OgretmenVeOgrenci()
        Ui.Login("deneme", "deneme")
        Ogretmen("AHMET", "KAYA", "MATEMATİK")
        Ogrenci("ALİ", "YILMAZ", "9.SINIF")
        PlanliDers("MATEMATİK", "AHMET KAYA", "40", "25")
    End Sub

    ''' <summary>Saves a new student in Öğrenci İşlemleri and returns the number given.</summary>
    Public Function Ogrenci(ByVal adi As String, ByVal soyadi As String, ByVal sinifi As String) As String
        App.Forms.Form1.ÖğrenciİşlemleriToolStripMenuItem.PerformClick()
        Dim f = App.Forms.frmogrenci
        f.btnyeni.PerformClick()
        f.txtadi.Text = adi
        f.txtsoyadi.Text = soyadi
        f.cmbsinifi.Text = sinifi
        f.txtvelisi.Text = "VELİ " & soyadi
        f.btnkaydet.PerformClick()
        Return f.lblogrencino.Text
    End Function

    ''' <summary>Picks a student in the search pane beside Öğrenci İşlemleri.</summary>
    Public Sub Sec(ByVal ad As String)
        If Not App.Forms.frmogrenciara.Visible Then App.Forms.frmogrenci.btnara.PerformClick()
        App.Forms.frmogrenciara.txtara.Text = ad
        Tikla(App.Forms.frmogrenciara.DataGridView2, 0, cift:=True)
    End Sub

    ''' <summary>Adds a planned lesson to the student open in Öğrenci İşlemleri.</summary>
    Public Sub PlanliDers(ByVal ders As String, ByVal ogretmen As String, ByVal ucret As String, ByVal ogretmene As String)
        Dim f = App.Forms.frmogrenci
        f.TabControl1.SelectedIndex = 0
        f.cmbders.SelectedItem = ders
        f.cmbogretmen.SelectedItem = ogretmen
        f.txtdersucreti.Text = ucret
        f.txtogretmene.Text = ogretmene
        f.btnyeniders.PerformClick()
    End Sub

    ''' <summary>Takes a payment from the student open in Öğrenci İşlemleri.</summary>
    Public Sub Odeme(ByVal tutar As String)
        Dim f = App.Forms.frmogrenci
        f.TabControl1.SelectedTab = f.TabControl1.TabPages.Cast(Of TabPage).First(Function(t) t.Text = "ÖDEMELER")
        f.txtodemetutari.Text = tutar
        f.btnodeme.PerformClick()
    End Sub

    ''' <summary>Pays the teacher open in Öğretmen İşlemleri.</summary>
    Public Sub OgretmenOdeme(ByVal tutar As String)
        Dim f = App.Forms.frmogretmen
        f.TabControl1.SelectedIndex = 1
        f.txtodemetutari.Text = tutar
        f.btnodeme.PerformClick()
    End Sub

    ''' <summary>Records a lesson in Etüt Ekleme: student, lesson, teacher and hours.</summary>
    Public Sub Etut(ByVal ogrenci As String, ByVal ders As String, ByVal saat As String)
        App.Forms.Form1.DersEklemeToolStripMenuItem.PerformClick()
        Dim f = App.Forms.frmetutekle
        f.txtara.Text = ogrenci
        Tikla(f.DataGridView2, 0)
        Dim satir = f.DataGridView3.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = ders).Index
        Tikla(f.DataGridView3, satir)
        Tikla(f.DataGridView4, 0)
        f.cmbsaat.SelectedItem = saat
        f.btnkaydet.PerformClick()
    End Sub
End Module
