' Handles the student form's events: saving a student's details, planning courses with a fee split
' between teacher and institution, recording payments, and removing courses, payments or the whole
' student. The student-number label is the shared state that drives it all: empty means a new
' student and keeps the tabs, delete and print locked, while a filled label picks the row to
' update and keys every course and payment row written. Each database action opens the shared
' conn, runs parameterised OleDb commands, reading through the shared reader dr where it reads,
' and closes conn again. It then calls refresh routines such as dersler, hesapla, alinacakdersler,
' odemelistele and Form1.anahesap. KeyPress handlers force uppercase or digits-only input, and
' several move focus on Enter, while TextChanged handlers re-enable the save, add-course and pay
' buttons.
Partial Public Class frmogrenci
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the institution share as fee minus teacher share. Val reads an empty box as 0, so
    ''' "150" and "100" give "50", and clearing the teacher box makes the share equal the full fee;
    ''' the numeric result is written back to Text as a string.
    ''' </summary>
    Private Sub txtogretmene_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtogretmene.TextChanged
        txtkuruma.Text = Val(txtdersucreti.Text) - Val(txtogretmene.Text)
    End Sub

    Private Sub txtdersucreti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdersucreti.KeyPress
        ' Backspace is exempt from the digit filter so the user can still delete.
        If Asc(e.KeyChar) <> Keys.Back Then
            ' e.Handled starts as False, so this comparison is true exactly when the key is not a
            ' digit. Every other key except backspace is then swallowed, and the box keeps
            ' only digits.
            If e.Handled = Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            End If
        End If
        ' Enter is not a digit, so the filter above has already swallowed it, but it still moves
        ' focus on to the teacher share box.
        If Asc(e.KeyChar) = Keys.Enter Then
            txtogretmene.Select()
        End If
    End Sub

    Private Sub txtdersucreti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtdersucreti.TextChanged
        ' Recalculation waits until a teacher share exists; until then the institution share box
        ' keeps whatever it held.
        If txtogretmene.Text <> "" Then
            txtkuruma.Text = Val(txtdersucreti.Text) - Val(txtogretmene.Text)
        End If

        ' The add-course button needs fee, teacher and course all filled. The same three-field
        ' test is repeated in cmbders_SelectedIndexChanged and cmbogretmen_SelectedIndexChanged,
        ' so a change to the rule must be made in all three places.
        If txtdersucreti.Text <> "" And cmbogretmen.Text <> "" And cmbders.Text <> "" Then
            btnyeniders.Enabled = True
        Else
            btnyeniders.Enabled = False

        End If

    End Sub

    Private Sub btnara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnara.Click
        ' Toggles the search form: if it is hidden it is shown as an MDI child of Form1, placed 3
        ' pixels right of this form's right edge at the same top; if it is visible it is closed.
        ' The location is set after Show.
        If frmogrenciara.Visible = False Then
            frmogrenciara.MdiParent = Form1
            frmogrenciara.Show()
            frmogrenciara.Location = New Point(Me.Location.X + Me.Width + 3, Me.Location.Y)
        Else
            frmogrenciara.Close()
        End If
    End Sub

    ''' <summary>
    ''' An empty student-number label means the record is new and gets inserted; otherwise the
    ''' existing row with that number is updated. Only the insert path checks name, surname and
    ''' class.
    ''' </summary>
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        Dim numara As String
        If lblogrencino.Text = "" Then
            'numara otomatik ataniyor ve kayıt yapılıyor
            If txtadi.Text = "" Or txtsoyadi.Text = "" Or cmbsinifi.Text = "" Then
                MsgBox("ADI, SOYADI ve SINIFI alanları boş bırakılamaz.", vbCritical, "HATA!")
                Exit Sub
            End If
            ' The next free student number is read from the first row returned for
            ' tblayar.alnnumara.
            Dim komut7 As New System.Data.OleDb.OleDbCommand
            komut7.Connection = conn
            conn.Open()
            komut7.CommandText = "select alnnumara from tblayar"
            dr = komut7.ExecuteReader
            dr.Read()
            numara = dr("alnnumara")
            dr.Close()

            ' OleDb binds ? placeholders by position, not by the @ names, so the AddWithValue
            ' calls must stay in the same order as the column list.
            komut7.CommandText = "insert into tblogrenci (alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi,alntel,alnvelitel,alnadres,alnvelisi) values (?, ?,?,?,?,?,?,?)"
            komut7.Parameters.AddWithValue("@alnono", numara)
            komut7.Parameters.AddWithValue("@alnogrenciadi", txtadi.Text)
            komut7.Parameters.AddWithValue("@alnogrencisoyadi", txtsoyadi.Text)
            komut7.Parameters.AddWithValue("@alnsinifi", cmbsinifi.Text)
            komut7.Parameters.AddWithValue("@alntel", txttelefonu.Text)
            komut7.Parameters.AddWithValue("@alnvelitel", txtvelitelefonu.Text)
            komut7.Parameters.AddWithValue("@alnadres", txtadresi.Text)
            komut7.Parameters.AddWithValue("@alnvelisi", txtvelisi.Text)
            komut7.ExecuteNonQuery()

            ' The label is set before the counter is incremented, so it shows the number actually
            ' used. Setting it also fires lblogrencino_TextChanged, which unlocks the tabs and the
            ' delete and print buttons. Example: alnnumara "105" gives this student 105 and stores
            ' 106 for the next one.
            lblogrencino.Text = numara
            numara = Val(numara) + 1
            komut7.Parameters.Clear()
            ' The update has no WHERE clause, so it writes the new counter into every row of
            ' tblayar.
            komut7.CommandText = "update tblayar set alnnumara=?"
            komut7.Parameters.AddWithValue("@alnnumara", numara)
            komut7.ExecuteNonQuery()
            conn.Close()

            dersler()
            btnkaydet.Enabled = False
            hesapla()
            Form1.anahesap()
            frmogrenciara.getir()
        Else

            Dim komut7 As New System.Data.OleDb.OleDbCommand
            komut7.Connection = conn
            conn.Open()
            ' The where parameter is added last because placeholder order, not name, decides the
            ' binding.
            komut7.CommandText = "update tblogrenci set alnogrenciadi=?,alnogrencisoyadi=?, alnsinifi=?, alntel=?, alnvelitel=?, alnadres=?,alnvelisi=? where alnono=?"
            komut7.Parameters.AddWithValue("@alnogrenciadi", txtadi.Text)
            komut7.Parameters.AddWithValue("@alnogrencisoyadi", txtsoyadi.Text)
            komut7.Parameters.AddWithValue("@alnsinifi", cmbsinifi.Text)
            komut7.Parameters.AddWithValue("@alntel", txttelefonu.Text)
            komut7.Parameters.AddWithValue("@alnvelitel", txtvelitelefonu.Text)
            komut7.Parameters.AddWithValue("@alnadres", txtadresi.Text)
            komut7.Parameters.AddWithValue("@alnvelisi", txtvelisi.Text)
            komut7.Parameters.AddWithValue("@alnono", lblogrencino.Text)
            komut7.ExecuteNonQuery()
            komut7.Parameters.Clear()
            ' Name copies stored in tblalinandersler and tblodeme are rewritten as first name, one
            ' space, last name, so they follow a renamed student; tblodeme also receives the new
            ' guardian name.
            komut7.CommandText = "update tblalinandersler set alnogrenci=? where alnogrencino=?"
            komut7.Parameters.AddWithValue("@alnogrenci", txtadi.Text & " " & txtsoyadi.Text)
            komut7.Parameters.AddWithValue("@alnogrencino", lblogrencino.Text)
            komut7.ExecuteNonQuery()
            komut7.Parameters.Clear()
            komut7.CommandText = "update tblodeme set alnogrenci=?,alnvelisi=? where alnogrencinumara=?"
            komut7.Parameters.AddWithValue("@alnogrenci", txtadi.Text & " " & txtsoyadi.Text)
            komut7.Parameters.AddWithValue("@alnvelisi", txtvelisi.Text)
            komut7.Parameters.AddWithValue("@alnogrencinumara", lblogrencino.Text)
            komut7.ExecuteNonQuery()

            conn.Close()
            ' Save stays disabled until an edit fires one of the TextChanged handlers below, which
            ' enable it again; text set from code fires them too.
            btnkaydet.Enabled = False

        End If
    End Sub

    Private Sub lblogrencino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblogrencino.Click

    End Sub

    ''' <summary>
    ''' The number label acts as the form's mode flag: while it is empty no tab, delete or print can
    ''' be used, since each of them works on rows keyed by this number.
    ''' </summary>
    Private Sub lblogrencino_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblogrencino.TextChanged
        If lblogrencino.Text = "" Then
            TabControl1.Enabled = False
            btnsil.Enabled = False
            btnyazdir.Enabled = False
        Else
            TabControl1.Enabled = True
            btnsil.Enabled = True
            btnyazdir.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty course list leads to a warning and the teacher form opening as an MDI child of
    ''' Form1; the list itself is not refilled here.
    ''' </summary>
    Private Sub cmbders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbders.Click
        If cmbders.Items.Count = 0 Then
            MsgBox("Öğretmen girişi yapılmamış. Lütfen öğretmen girişi yapınız.", vbCritical, "DİKKAT!")
            frmogretmen.MdiParent = Form1
            frmogretmen.Show()

        End If
    End Sub

    ''' <summary>
    ''' Refills the teacher list with teachers whose branch equals the chosen course, sorted by
    ''' first then last name, each item as first name, space, last name. btnyeniders_Click finds the
    ''' teacher ID by matching this exact text against alnadi &amp; ' ' &amp; alnsoyadi, so the item
    ''' format and that query must change together.
    ''' </summary>
    Private Sub cmbders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbders.SelectedIndexChanged
        cmbogretmen.Items.Clear()
        Dim komut11 As New System.Data.OleDb.OleDbCommand
        komut11.Connection = conn
        conn.Open()
        komut11.CommandText = "select alnadi,alnsoyadi,alnbransi from tblogretmen where alnbransi=? order by alnadi,alnsoyadi"
        komut11.Parameters.AddWithValue("@alnbransi", cmbders.Text)
        dr = komut11.ExecuteReader
        While dr.Read
            cmbogretmen.Items.Add(dr("alnadi") & " " & dr("alnsoyadi"))
        End While
        dr.Close()
        conn.Close()
        ' Opens the drop-down so a teacher can be picked straight away.
        cmbogretmen.DroppedDown = True

        If txtdersucreti.Text <> "" And cmbogretmen.Text <> "" And cmbders.Text <> "" Then
            btnyeniders.Enabled = True
        Else
            btnyeniders.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' A lowercase key is replaced by its uppercase form inserted over the current selection, and
    ''' the original key is suppressed; Char.ToUpper follows the current culture.
    ''' </summary>
    Private Sub txtadi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadi.KeyPress

        If Char.IsLower(e.KeyChar) Then
            txtadi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            txtsoyadi.Select()
        End If
    End Sub

    Private Sub txtadi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtadi.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub txtsoyadi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsoyadi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtsoyadi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Enter here also overwrites the class box with "1.SINIF" as a default before moving
            ' focus to it.
            cmbsinifi.Text = "1.SINIF"
            cmbsinifi.Select()
        End If
    End Sub

    Private Sub txtsoyadi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsoyadi.TextChanged
        btnkaydet.Enabled = True

    End Sub

    ''' <summary>
    ''' The Enter chain runs class, phone, guardian, guardian phone, address.
    ''' </summary>
    Private Sub cmbsinifi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsinifi.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txttelefonu.Select()
        End If
    End Sub

    Private Sub cmbsinifi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsinifi.SelectedIndexChanged
        btnkaydet.Enabled = True
    End Sub

    ''' <summary>
    ''' Same digit-only filter as the fee box, so phone numbers cannot hold spaces, dashes or a plus
    ''' sign.
    ''' </summary>
    Private Sub txttelefonu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttelefonu.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            If e.Handled = Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            End If

        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            txtvelisi.Select()
        End If

    End Sub

    Private Sub txttelefonu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttelefonu.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub txtvelitelefonu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvelitelefonu.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            If e.Handled = Char.IsDigit(e.KeyChar) Then
                e.Handled = True
            End If

        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            txtadresi.Select()
        End If
    End Sub

    Private Sub txtvelitelefonu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvelitelefonu.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub txtadresi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadresi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtadresi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    Private Sub txtadresi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtadresi.TextChanged
        btnkaydet.Enabled = True
    End Sub

    ''' <summary>
    ''' Picking a teacher rechecks the add-course rule and then moves focus to the fee box.
    ''' </summary>
    Private Sub cmbogretmen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbogretmen.SelectedIndexChanged

        If txtdersucreti.Text <> "" And cmbogretmen.Text <> "" And cmbders.Text <> "" Then
            btnyeniders.Enabled = True
        Else
            btnyeniders.Enabled = False
        End If
        txtdersucreti.Select()
    End Sub

    ''' <summary>
    ''' The amount box accepts digits, backspace and character code 44, the comma, which serves as
    ''' decimal separator; every other key is swallowed, and Enter moves focus to the description
    ''' box.
    ''' </summary>
    Private Sub txtodemetutari_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtodemetutari.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            If Asc(e.KeyChar) <> 44 Then
                If e.Handled = Char.IsDigit(e.KeyChar) Then
                    e.Handled = True
                End If
            End If
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            txtaciklama.Select()
        End If

    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtaciklama.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletion is refused unless the student's total remaining balance is zero.
    ''' </summary>
    Private Sub btnsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsil.Click
        ' tblalinacakdersler   alnogrencino
        ' tblalinandersler   alnogrencino
        ' tblogrenci     alnono
        ' tblodeme   alnogrencinumara
        If Replace(txttoplamkalan.Text, " TL", "") <> 0 Then
            MsgBox("Öğrencinin hesabı sıfırlanmadığı için bu kayıt silinemez.", vbCritical, "HATA")
            Exit Sub
        End If

        If MsgBox(txtadi.Text + " " + txtsoyadi.Text + " adlı öğrenci kayıtlardan silinecektir. Devam edilsin mi?", vbYesNo, "DİKKAT!") = vbYes Then
            ' Rows for this number are removed from tblogrenci and tblalinacakdersler, then
            ' btnyeni is clicked from code to reset the form and Form1.anahesap runs.
            Dim komut8 As New System.Data.OleDb.OleDbCommand
            komut8.Connection = conn
            conn.Open()
            komut8.CommandText = "delete*from tblogrenci where alnono=?"
            komut8.Parameters.AddWithValue("@alnono", lblogrencino.Text)
            komut8.ExecuteNonQuery()
            komut8.Parameters.Clear()
            komut8.CommandText = "delete*from tblalinacakdersler where alnogrencino=?"
            komut8.Parameters.AddWithValue("@alnogrencino", lblogrencino.Text)

            komut8.ExecuteNonQuery()
            conn.Close()
            btnyeni.PerformClick()

            Form1.anahesap()
        Else
            Exit Sub

        End If
    End Sub

    Private Sub btnyeniders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeniders.Click
        ' All five course fields must be non-empty; txtkuruma is normally filled by the
        ' teacher-share handler.
        If cmbders.Text = "" Or cmbogretmen.Text = "" Or txtdersucreti.Text = "" Or txtogretmene.Text = "" Or txtkuruma.Text = "" Then
            MsgBox("Lütfen gerekli alanları doldurunuz.", vbCritical, "HATA!")
            Exit Sub
        End If
        ' Rejects a second course with the same name and teacher: column 1 of DataGridView2 holds
        ' the course and column 2 the teacher, compared as text with the combo boxes.
        For s = 0 To DataGridView2.RowCount - 1
            If cmbders.Text = DataGridView2.Rows(s).Cells(1).Value.ToString And cmbogretmen.Text = DataGridView2.Rows(s).Cells(2).Value.ToString Then
                'Mesaj ver ve alınacak ders girdisinde ders alınan derslerden bahset, aynı öğretmenden ve aynı brandan ders tanımlayama bu yüzden ders tanımlanmadı.
                MsgBox("Öğrenciye " + cmbogretmen.Text + " adlı öğretmenden " + cmbders.Text + " dersi zaten tanımlanmış.", vbCritical, "HATA!")
                Exit Sub

            End If
        Next

        Dim komut6 As New System.Data.OleDb.OleDbCommand
        komut6.Connection = conn
        conn.Open()
        ' The Finally closes the connection even if the teacher lookup or the insert throws.
        Try
            Dim ogretmenid As String
            ' Finds the teacher ID by the "first last" text from cmbogretmen with the course as
            ' branch; the first matching row is used.
            komut6.CommandText = "select alnogretmenid,alnadi,alnsoyadi,alnbransi from tblogretmen where alnadi &' ' & alnsoyadi =? and alnbransi=?"
            komut6.Parameters.AddWithValue("@ogretmen", cmbogretmen.Text)
            komut6.Parameters.AddWithValue("@alnbransi", cmbders.Text)
            dr = komut6.ExecuteReader
            dr.Read()
            ogretmenid = dr("alnogretmenid")
            dr.Close()

            komut6.Parameters.Clear()
            ' The planned course stores the fee and both shares as the text typed in the boxes,
            ' plus the teacher ID found above.
            komut6.CommandText = "insert into tblalinacakdersler (alnogrencino,alnders,alnogretmen,alndersucreti,alnogretmene,alnkuruma,alnogrtid) values (?, ?,?,?,?,?,?)"
            komut6.Parameters.AddWithValue("@alnogrencino", lblogrencino.Text)
            komut6.Parameters.AddWithValue("@alnders", cmbders.Text)
            komut6.Parameters.AddWithValue("@alnogretmen", cmbogretmen.Text)
            komut6.Parameters.AddWithValue("@alndersucreti", txtdersucreti.Text)
            komut6.Parameters.AddWithValue("@alnogretmene", txtogretmene.Text)
            komut6.Parameters.AddWithValue("@alnkuruma", txtkuruma.Text)
            komut6.Parameters.AddWithValue("@alnogrtid", ogretmenid)
            komut6.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        alinacakdersler()
        dersler()

        ' txtkuruma is cleared last: clearing the fee box writes 0 minus the teacher share, say
        ' "-100", into it, and clearing the teacher box then writes "0", so clearing it any
        ' earlier would leave that value behind.
        cmbogretmen.Items.Clear()
        txtdersucreti.Text = ""
        txtogretmene.Text = ""
        txtkuruma.Text = ""
        cmbders.Select()

        btnyeniders.Enabled = False
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Marks the cell under any mouse button press as selected, skipping header cells whose row or
    ''' column index is -1.
    ''' </summary>
    Private Sub DataGridView2_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseDown
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView2(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancels a planned course by the ID in column 0 of the grid's current row, then reloads the
    ''' planned-course list; an empty grid exits before asking.
    ''' </summary>
    Private Sub SeçiliDersiİptalEtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliDersiİptalEtToolStripMenuItem.Click
        If DataGridView2.RowCount = 0 Then Exit Sub
        If MsgBox("Seçili dersi iptal etmek istediğinizden emin misiniz?", vbYesNo, "DİKKAT!") = vbYes Then

            Dim komut4 As New System.Data.OleDb.OleDbCommand
            komut4.Connection = conn
            conn.Open()
            komut4.CommandText = "delete*from tblalinacakdersler where alndersid=?"
            komut4.Parameters.AddWithValue("@alndersid", DataGridView2.CurrentRow.Cells(0).Value)
            komut4.ExecuteNonQuery()
            conn.Close()
            alinacakdersler()
        End If
    End Sub

    ''' <summary>
    ''' A payment writes two rows: one to tblodeme for this student, one to tblkasa as an incoming
    ''' cash entry whose type 'GİRİŞ' is a literal in the SQL, so that insert has three
    ''' placeholders, not four.
    ''' </summary>
    Private Sub btnodeme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnodeme.Click
        If Trim(txtodemetutari.Text) = "" Then MsgBox("Lütfen ödeme tutarını giriniz.", vbCritical, "HATA!") : txtodemetutari.Select() : Exit Sub
        Dim komut As New System.Data.OleDb.OleDbCommand
        komut.Connection = conn
        conn.Open()
        komut.CommandText = "insert into tblodeme (alnogrencinumara,alntarih,alntutar,alnaciklama,alnogrenci,alnvelisi) values (?,?,?,?,?,?)"
        komut.Parameters.AddWithValue("@alnogrencinumara", lblogrencino.Text)
        ' Date and amount are passed as the display text of the picker and the box, so what is
        ' stored depends on the picker format and the comma decimal.
        komut.Parameters.AddWithValue("@alntarih", DateTimePicker1.Text)
        komut.Parameters.AddWithValue("@alntutar", txtodemetutari.Text)
        komut.Parameters.AddWithValue("@alnaciklama", txtaciklama.Text)
        komut.Parameters.AddWithValue("@alnogrenci", txtadi.Text & " " & txtsoyadi.Text)
        komut.Parameters.AddWithValue("@alnvelisi", txtvelisi.Text)
        komut.ExecuteNonQuery()
        komut.Parameters.Clear()
        komut.CommandText = "insert into tblkasa (alntarih,alnislemtipi,alntutar,alnaciklama) values (?,'GİRİŞ',?,?)"
        komut.Parameters.AddWithValue("@alntarih", DateTimePicker1.Text)
        komut.Parameters.AddWithValue("@alntutar", txtodemetutari.Text)
        komut.Parameters.AddWithValue("@alnaciklama", "Özel Ders Ücreti (" & txtadi.Text & " " & txtsoyadi.Text & ")")
        komut.ExecuteNonQuery()

        conn.Close()

        ' Payments and totals are refreshed, then the inputs are cleared and focus returns to the
        ' amount box for the next payment.
        odemelistele()
        hesapla()
        txtodemetutari.Text = ""

        txtaciklama.Text = ""
        txtodemetutari.Select()
        Form1.anahesap()

    End Sub

    ''' <summary>
    ''' The pay button is enabled only while the amount box has text.
    ''' </summary>
    Private Sub txtodemetutari_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtodemetutari.TextChanged
        If txtodemetutari.Text = "" Then
            btnodeme.Enabled = False
        Else
            btnodeme.Enabled = True
        End If

        ' A leading comma is removed by sending a backspace keystroke, which acts at the caret of
        ' the focused control; that deletion fires this handler again.
        If InStr(1, txtodemetutari.Text, ",") = 1 Then
            My.Computer.Keyboard.SendKeys("{BS}")
        End If

        ' Counts the commas; with a second one, as in "12,5,", the sent backspace deletes the
        ' character before the caret, normally the comma just typed, leaving "12,5".
        Dim adet As Integer = (From c As Char In txtodemetutari.Text.ToCharArray() Where c = "," Select c).Count()

        If adet > 1 Then
            My.Computer.Keyboard.SendKeys("{BS}")
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDown
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView3(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a taken-course row by the ID in column 0 of DataGridView3's current row, then
    ''' reloads that list and reruns hesapla and Form1.anahesap, since totals depend on these rows.
    ''' </summary>
    Private Sub SeçiliDersiİptalEtToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliDersiİptalEtToolStripMenuItem1.Click
        If DataGridView3.RowCount = 0 Then Exit Sub
        If MsgBox("Seçili ders silinirse bu işlemden ders istastistikleri ve hesap hareketleri etkilenecektir." & vbCrLf & vbCrLf & " Devam edilsin mi?", vbYesNo, "DİKKAT!") = vbYes Then

            Dim komut4 As New System.Data.OleDb.OleDbCommand
            komut4.Connection = conn
            conn.Open()
            komut4.CommandText = "delete*from tblalinandersler where alnalinandersid=?"
            komut4.Parameters.AddWithValue("@alnalinandersid", DataGridView3.CurrentRow.Cells(0).Value)
            komut4.ExecuteNonQuery()
            conn.Close()
            alinandersler()
            hesapla()
            Form1.anahesap()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the payment whose ID is in column 0 of DataGridView1's current row, then refreshes
    ''' the payment list and both totals.
    ''' </summary>
    Private Sub SeçiliÖdemeyiİptalEtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliÖdemeyiİptalEtToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        If MsgBox("Seçili ödeme iptal edilecektir. Devam edilsin mi?", vbYesNo, "DİKKAT!") = vbYes Then
            Dim komut4 As New System.Data.OleDb.OleDbCommand
            komut4.Connection = conn
            conn.Open()
            komut4.CommandText = "delete*from tblodeme where alnodemeid=?"
            komut4.Parameters.AddWithValue("@alnodemeid", DataGridView1.CurrentRow.Cells(0).Value)
            komut4.ExecuteNonQuery()
            conn.Close()
            odemelistele()
            hesapla()
            Form1.anahesap()
        End If

    End Sub

    Private Sub txtaciklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaciklama.TextChanged

    End Sub

    ''' <summary>
    ''' Tabs are told apart by caption text, so renaming "ÖDEMELER" or "YAPILAN DERSLER" stops this
    ''' handling. Opening either tab clears the first row's selection on its grid; the payments tab
    ''' also focuses the amount box.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedTab.Text
            Case "ÖDEMELER"
                If DataGridView1.RowCount > 0 Then DataGridView1.Rows(0).Selected = False
                txtodemetutari.Select()

            Case "YAPILAN DERSLER"
                If DataGridView3.RowCount > 0 Then DataGridView3.Rows(0).Selected = False

        End Select
    End Sub

    Private Sub txtvelisi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvelisi.KeyPress
        If Char.IsLower(e.KeyChar) Then
            txtvelisi.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            txtvelitelefonu.Select()
        End If

    End Sub

    Private Sub txtvelisi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvelisi.TextChanged
        btnkaydet.Enabled = True

    End Sub

    ''' <summary>
    ''' The four form-level counters are reset on every click, even when no student is loaded and
    ''' the method exits. The preview is sized to the full screen bounds and Zoom 1 shows the page
    ''' at 100 percent.
    ''' </summary>
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        ilksayfa = 1
        dgsatirno = 0
        satir = 1
        sira = 1
        If lblogrencino.Text = "" Then Exit Sub
        PrintPreviewDialog1.Document = PrintDocument3
        PrintPreviewDialog1.Width = My.Computer.Screen.Bounds.Width
        PrintPreviewDialog1.Height = My.Computer.Screen.Bounds.Height
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.ShowDialog()

    End Sub

End Class
