Imports System.Data.OleDb
''' <summary>
''' Every teacher's programme for the chosen day: a row per teacher, a column per period, each
''' cell being tblogretmen.aln((p-1)*7+d). It only reads.
''' </summary>
Public Class frmogretmentoplu
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader

    Private Sub frmogretmentoplu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        ' The columns are built here: name and branch first, then one 60-wide column per period
        ' headed by the times from the first tblayar row, 17 columns in all.
        DataGridView1.Columns.Clear()
        DataGridView1.Columns.Add("adi", "Adı Soyadı")
        DataGridView1.Columns.Add("bransi", "Branşı")
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select*from tblayar"
        dr = kmt.ExecuteReader
        dr.Read()
        For p = 1 To 15
            DataGridView1.Columns.Add("saat" & p, dr.Item("aln" & p) & "")
            DataGridView1.Columns("saat" & p).Width = 60
        Next
        dr.Close()
        conn.Close()
        ' Setting the index raises SelectedIndexChanged, which fills the grid, so this must come
        ' after the columns and the connection string are set.
        cmbgun.SelectedIndex = 0
    End Sub

    Private Sub cmbgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgun.SelectedIndexChanged
        DataGridView1.Rows.Clear()
        ' Day index 0 gives d = 1, matching the day number in the field formula.
        Dim d As Integer = cmbgun.SelectedIndex + 1
        Dim kmt As New OleDbCommand
        kmt.Connection = conn
        conn.Open()
        kmt.CommandText = "select*from tblogretmen order by alnadi,alnsoyadi"
        dr = kmt.ExecuteReader
        Do While (dr.Read() = True)
            Dim satir As Integer = DataGridView1.Rows.Add(dr.Item("alnadi") & " " & dr.Item("alnsoyadi"), dr.Item("alnbransi"))
            For p = 1 To 15
                ' Column p + 1 skips the name and branch columns; for p = 1 and d = 1 the value of
                ' aln1 goes to column 2.
                DataGridView1.Rows(satir).Cells(p + 1).Value = dr.Item("aln" & ((p - 1) * 7 + d)) & ""
            Next
        Loop
        dr.Close()
        conn.Close()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
End Class
