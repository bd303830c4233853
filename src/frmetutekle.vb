' Records a lesson taken by a student. The user narrows the student list by name, clicks a student
' to list that student's lessons, clicks a lesson to list its teacher rows, then picks a teacher
' row and an hour count before saving. Each click clears the grids below it and disables saving,
' so a save only uses a fully re-made selection. Every handler opens the shared connection, runs
' one command and closes it again. After a save the form refreshes two other forms through their
' own methods.
Imports System.Data
Imports System.data.oledb
Public Class frmetutekle
    ''' <summary>
    ''' Shared by every handler, which each open it around a single command and close it before
    ''' returning, so it stays closed between events.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Resets everything below the student level: lesson and teacher grids, hour choices and the
    ''' save button, so a later save cannot mix rows from an earlier student.
    ''' </summary>
    Public Sub yeniders()
        DataGridView3.Rows.Clear()
        DataGridView4.Rows.Clear()
        cmbsaat.Items.Clear()
        btnkaydet.Enabled = False
    End Sub
    Private Sub frmetutekle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblbilgi.Text = ""
        ' The connection string is set only here, so every other handler depends on Load having
        ' run first.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & "data.mdb';" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        DataGridView2.Rows.Clear()
        Dim kmbt As New OleDbCommand
        kmbt.Connection = conn
        conn.Open()
        kmbt.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci order by alnogrenciadi,alnogrencisoyadi"
        dr = kmbt.ExecuteReader
        Do While dr.Read()
            ' Cell 0 holds the student number and cell 1 the joined "name surname"; later handlers
            ' read both from the current row.
            DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
        Loop
        dr.Close()
        conn.Close()
        If DataGridView2.RowCount > 0 Then
            ' Clears the automatic selection of the first row so no student looks chosen before a
            ' click.
            DataGridView2.Rows(0).Selected = False
        End If
        txtara.Select()

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
        If frmsonetutler.Visible Then frmsonetutler.Close()
    End Sub

    Private Sub txtara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtara.KeyPress
        ' A lowercase key is inserted at the caret as its uppercase form, and Handled stops the
        ' original character from also being typed.
        If Char.IsLower(e.KeyChar) Then
            txtara.SelectedText = Char.ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub

    Private Sub txtara_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtara.TextChanged
        ' Any edit to the search text drops the current lesson selection before the student list
        ' is refilled.
        yeniders()
        DataGridView2.Rows.Clear()
        Dim kmbt As New OleDbCommand
        kmbt.Connection = conn
        conn.Open()
        kmbt.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci where alnogrenciadi &' ' & alnogrencisoyadi like ? order by alnogrenciadi,alnogrencisoyadi"
        ' Appending % makes this a prefix match on the joined full name: "AL" matches any full
        ' name starting with AL, and empty text matches every student.
        kmbt.Parameters.AddWithValue("?", txtara.Text & "%")
        dr = kmbt.ExecuteReader
        Do While dr.Read()
            DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
        Loop
        dr.Close()
        conn.Close()
        If DataGridView2.RowCount > 0 Then
            DataGridView2.Rows(0).Selected = False
        End If
    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        yeniders()
        If DataGridView2.RowCount = 0 Then Exit Sub
        DataGridView4.Rows.Clear()
        DataGridView3.Rows.Clear()
        Dim kmbt As New OleDbCommand
        kmbt.Connection = conn
        conn.Open()
        ' Grouping lists each lesson once even when several teacher rows exist for it.
        kmbt.CommandText = "select alnders from tblalinacakdersler where alnogrencino=? group by alnders"
        kmbt.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(0).Value.ToString)
        dr = kmbt.ExecuteReader
        Do While dr.Read()
            DataGridView3.Rows.Add(dr("alnders"))
        Loop
        dr.Close()
        conn.Close()
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
        Else
            ' Warns when the student has no lessons defined, leaving the lesson grid empty.
            MsgBox("Öğrenciye ders tanımlanmamış. Lütfen Öğrenci İşleri menüsünden öğrenciye alınacak ders tanımlayınız.", MsgBoxStyle.Critical, "DİKKAT!")
        End If


    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    ''' <summary>
    ''' Picking a lesson invalidates any hour already chosen, so the hour list is emptied and saving
    ''' disabled until a teacher row is picked again.
    ''' </summary>
    Private Sub DataGridView3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellClick
        cmbsaat.Items.Clear()
        btnkaydet.Enabled = False
        If DataGridView3.RowCount = 0 Then Exit Sub
        DataGridView4.Rows.Clear()
        Dim kmbt As New OleDbCommand
        kmbt.Connection = conn
        conn.Open()
        kmbt.CommandText = "select*from tblalinacakdersler where alnogrencino=? and alnders=?"
        kmbt.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(0).Value.ToString)
        kmbt.Parameters.AddWithValue("?", DataGridView3.CurrentRow.Cells(0).Value.ToString)
        dr = kmbt.ExecuteReader
        Do While dr.Read()
            ' btnkaydet reads cell 1 as teacher name, cell 2 as teacher id, and cells 3, 4 and 5
            ' as the hourly fee, teacher share and institution share.
            DataGridView4.Rows.Add(dr("alndersid"), dr("alnogretmen"), dr("alnogrtid"), dr("alndersucreti"), dr("alnogretmene"), dr("alnkuruma"))
        Loop
        dr.Close()
        conn.Close()
        If DataGridView4.RowCount > 0 Then
            DataGridView4.Rows(0).Selected = False
        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellClick
        btnkaydet.Enabled = False
        ' The hour choices are only offered once a teacher row exists, and the list opens at once
        ' so the next step is visible.
        If DataGridView4.RowCount = 0 Then Exit Sub

        cmbsaat.Items.Clear()
        cmbsaat.Items.Add("1 SAAT")
        cmbsaat.Items.Add("1,5 SAAT")
        cmbsaat.Items.Add("2 SAAT")
        cmbsaat.Items.Add("2,5 SAAT")
        cmbsaat.Items.Add("3 SAAT")
        cmbsaat.Items.Add("3,5 SAAT")
        cmbsaat.Items.Add("4 SAAT")
        cmbsaat.Items.Add("4,5 SAAT")
        cmbsaat.Items.Add("5 SAAT")
        cmbsaat.DroppedDown = True
    End Sub

    Private Sub DataGridView4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick

    End Sub

    Private Sub cmbsaat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsaat.SelectedIndexChanged
        ' Saving becomes possible only after an hour choice is made.
        If cmbsaat.Text = "" Then
            btnkaydet.Enabled = False
        Else
            btnkaydet.Enabled = True
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click


        Dim kmbt As OleDbCommand
        Dim saat As Double = 0
        Dim miktar As Double = 0
        Dim ogretmene As Double = 0
        Dim kuruma As Double = 0
        ' Stripping " SAAT" leaves the number, which is converted to Double using the current
        ' culture's decimal separator; with 2.5 hours and a fee of 100 in cell 3, miktar becomes
        ' 250.
        saat = Replace(cmbsaat.Text, " SAAT", "")
        miktar = saat * DataGridView4.CurrentRow.Cells(3).Value
        ogretmene = saat * DataGridView4.CurrentRow.Cells(4).Value
        kuruma = saat * DataGridView4.CurrentRow.Cells(5).Value

        kmbt = New OleDbCommand
        kmbt.Connection = conn
        conn.Open()
        ' The parameters are positional, so the AddWithValue calls below must stay in the same
        ' order as this column list.
        kmbt.CommandText = "insert into tblalinandersler (alnogrencino,alntarih,alnders,alnogretmenid,alnsaat,alndersucreti,alnogretmene,alnkuruma,alnogrenci) values (?,?,?,?,?,?,?,?,?)"
        kmbt.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(0).Value.ToString)
        ' The date is stored as the picker's displayed text.
        kmbt.Parameters.AddWithValue("?", DateTimePicker1.Text)
        kmbt.Parameters.AddWithValue("?", DataGridView3.CurrentRow.Cells(0).Value.ToString)
        kmbt.Parameters.AddWithValue("?", DataGridView4.CurrentRow.Cells(2).Value.ToString)
        kmbt.Parameters.AddWithValue("?", saat.ToString)
        kmbt.Parameters.AddWithValue("?", miktar.ToString)
        kmbt.Parameters.AddWithValue("?", ogretmene.ToString)
        kmbt.Parameters.AddWithValue("?", kuruma.ToString)
        kmbt.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(1).Value.ToString)
        kmbt.ExecuteNonQuery()
        conn.Close()

        lblbilgi.Text = DataGridView2.CurrentRow.Cells(1).Value & " adlı öğrenciye " & DataGridView4.CurrentRow.Cells(1).Value & " adlı öğretmenden " & cmbsaat.Text & " " & DataGridView3.CurrentRow.Cells(0).Value & " dersi eklendi."

        ' Only the lesson selection is reset; the filtered student list and search text stay so
        ' another entry can follow quickly.
        yeniders()
        txtara.Select()

        ' Refreshes the main form's totals and the recent-entries form so they show the new row.
        Form1.anahesap()
        frmsonetutler.dersgetir()
    End Sub

    Private Sub btnsonetutler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsonetutler.Click
        ' Acts as a toggle: a visible recent-entries form is closed, otherwise it is shown half
        ' transparent, 5 pixels to the right of this form.
        If frmsonetutler.Visible Then
            frmsonetutler.Close()
        Else
            frmsonetutler.MdiParent = Form1
            frmsonetutler.Show()
            frmsonetutler.Opacity = 0.5
            frmsonetutler.Location = New Point(Location.X + Width + 5, Location.Y)
        End If
    End Sub
End Class
