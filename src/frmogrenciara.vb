' Lists the students in tblogrenci in DataGridView2 and filters the list as the user types in
' txtara. A double-clicked student is passed to frmogrenci. getir sets the connection string on
' the shared conn, and Load calls it before any TextChanged search reuses conn. Each query adds
' rows as number, full name and class. The double-click handler relies on that order when it reads
' cell 0 as the student number.
Imports System.Data.OleDb
Public Class frmogrenciara
    'Ayarlar
    Dim conn As New OleDbConnection
    ''' <summary>
    ''' dr is reassigned by every query and closed before conn is closed.
    ''' </summary>
    Dim dr As OleDbDataReader

    'Veritabanı Bağlantısı ve Okuma
    Public Sub getir()

        Dim commd As OleDbCommand

        'Bağlantı Satırı
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        'DataGridView Temizleme
        DataGridView2.Rows.Clear()

        'Komut Tertibatı
        commd = New OleDbCommand
        commd.Connection = conn

        ' Open sits outside Try, so Finally only runs once the connection is open. From then on it
        ' closes conn even if the reader throws.
        conn.Open()
        Try
            commd.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci order by alnogrenciadi,alnogrencisoyadi"

            dr = commd.ExecuteReader
            Do While dr.Read
                ' The first name and surname are joined with one space into a single column. The
                ' filter query builds the same string, so matching follows what the grid shows.
                DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
            Loop
            dr.Close()
        Finally
            conn.Close()
        End Try
        ' Focus moves to the search box so typing can begin at once.
        txtara.Select()
    End Sub

    'Başlangıç
    Private Sub frmogrenciara_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Veritabanı Bağlantısı ve Okuma
        getir()
    End Sub

    'Arama Yapılacak Alanın Bilgileri (Büyük Harf Başlatma)
    Private Sub txtara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtara.KeyPress
        'Büyük Harf Başlatma
        If [Char].IsLower(e.KeyChar) Then
            ' Setting SelectedText inserts the upper-case letter in place of any selection and
            ' raises TextChanged, which reruns the search. Handled stops the lower-case key from
            ' also being inserted.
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
        Try
            ' Jet joins the fields with &, so the LIKE test sees "name surname". The ? placeholder
            ' is positional in OleDb, so the @ara name plays no part in binding.
            commd.CommandText = "select alnono,alnogrenciadi,alnogrencisoyadi,alnsinifi from tblogrenci where alnogrenciadi &' ' & alnogrencisoyadi like ? order by alnogrenciadi,alnogrencisoyadi"
            ' The trailing % makes this a prefix match. Typing "Al" matches every full name
            ' starting with Al, and an empty box gives "%", which lists all students.
            commd.Parameters.AddWithValue("@ara", txtara.Text & "%")

            dr = commd.ExecuteReader
            Do While dr.Read

                DataGridView2.Rows.Add(dr("alnono"), dr("alnogrenciadi") & " " & dr("alnogrencisoyadi"), dr("alnsinifi"))
            Loop
            dr.Close()
        Finally
            conn.Close()
        End Try

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    'Çift Tıklandığında
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick

        ' With no rows there is no current row to read, so the form simply closes.
        If DataGridView2.RowCount = 0 Then

            Me.Close()
        Else
            'Öğrenci Numarasını Göster
            frmogrenci.lblogrencino.Text = DataGridView2.CurrentRow.Cells.Item(0).Value.ToString
            'Öğrenci Bilgilerini Getir
            frmogrenci.bilgigetir()

            ' While a loaded student is shown, saving is disabled. The calls below then refill
            ' frmogrenci's course, payment and total views.
            frmogrenci.btnkaydet.Enabled = False

            'Alınacak Ders 2.DataGrid Doldur
            frmogrenci.alinacakdersler()

            'Alınan Ders DataGrid Getir
            frmogrenci.alinandersler()

            'Dersler DataGridi Doldur
            frmogrenci.dersler()

            'Ödeme Listele
            frmogrenci.odemelistele()

            'Hesapla
            frmogrenci.hesapla()

            Me.Close()
        End If
    End Sub
End Class
