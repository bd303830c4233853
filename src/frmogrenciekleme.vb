' Lets the user pick a student from tblogrenci, using the same type-ahead prefix filter as the
' student search form. The chosen full name is written into the current cell of frmogretmen's
' DataGridView1. Load sets the connection string and fills the grid, so the filter handler relies
' on Load having run first. Choosing a student enables frmogretmen's save button and closes this
' form.
Imports System.Data.OleDb
Public Class frmogrenciekleme
    'Ayarlar
    Dim conn As New OleDbConnection
    ''' <summary>
    ''' Load and the filter handler share dr, and it is closed before conn after each read loop.
    ''' </summary>
    Dim dr As OleDbDataReader
    'Veritabanı Bağlantısı ve Okuma
    Private Sub frmogrenciekleme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim commd As OleDbCommand

        'Bağlantı Satırı
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        'DataGridView Temizleme
        DataGridView2.Rows.Clear()

        'Komut Tertibatı
        commd = New OleDbCommand
        commd.Connection = conn

        ' conn is a form field that is opened here and closed again at the end of Load.
        conn.Open()

        commd.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci order by alnogrenciadi,alnogrencisoyadi"

        dr = commd.ExecuteReader
        Do While dr.Read
            ' Cell 1 receives the joined first name and surname, which is the value the
            ' double-click copies out.
            DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
        Loop
        dr.Close()
        conn.Close()
        ' Focus moves to the search box so typing can begin at once.
        txtara.Select()

    End Sub


    'Arama Yapılacak Alanın Bilgileri (Büyük Harf Başlatma)
    Private Sub txtara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtara.KeyPress
        'Büyük Harf Başlatma
        If [Char].IsLower(e.KeyChar) Then
            ' Inserts the letter in upper case and marks the key handled. The TextChanged that
            ' follows reruns the filter.
            txtara.SelectedText = [Char].ToUpper(e.KeyChar)
            e.Handled = True
        End If
    End Sub
    'Arama Yapılacak Alan Değiştiğinde
    Private Sub txtara_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtara.TextChanged

        'Veritabanı Bağlantısı ve Okuma
        Dim commd As OleDbCommand

        'DataGridView Temizleme
        DataGridView2.Rows.Clear()

        'Komut Tertibatı
        commd = New OleDbCommand
        commd.Connection = conn


        conn.Open()
        commd.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci where alnogrenciadi &' ' & alnogrencisoyadi like ? order by alnogrenciadi,alnogrencisoyadi"
        ' With % appended, typing "Ay" returns every student whose "name surname" starts with Ay.
        ' An empty box returns them all.
        commd.Parameters.AddWithValue("@ara", txtara.Text & "%")

        dr = commd.ExecuteReader
        Do While dr.Read

            DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
        Loop
        dr.Close()
        conn.Close()

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    'Çift Tıklandığında
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick

        ' An empty grid leaves both forms unchanged and keeps this one open.
        If DataGridView2.RowCount = 0 Then

        Else
            'Öğrencinin ismini aktarma
            frmogretmen.DataGridView1.CurrentCell.Value = DataGridView2.CurrentRow.Cells.Item(1).Value.ToString
            'Kaydetme Butonunu Enable Etmek
            frmogretmen.btnkaydet.Enabled = True
            ' The form closes only after the name is copied and save is enabled.
            Me.Close()
        End If
    End Sub
End Class
