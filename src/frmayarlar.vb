' Shows fifteen stored values from the tblayar table in masked text fields hi1 to hi15, lets the
' user edit them, and writes them back with one update. The shared connection is configured in the
' Load handler and then opened and closed inside each handler. The save button starts disabled, is
' enabled by any edit, and is disabled again after saving.
Imports System.Data.OleDb

Public Class frmayarlar
    ''' <summary>
    ''' Its connection string is set only in the Load handler, so saving depends on Load having run
    ''' first.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader

    Private Sub frmayarlar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative file name resolves against the process's current directory.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        Dim cmd2 As New OleDbCommand
        cmd2.Connection = conn
        cmd2.CommandText = "select*from tblayar"
        conn.Open()
        Try
            dr = cmd2.ExecuteReader
            ' The result of Read is not checked, so tblayar must hold at least one row; on an
            ' empty table the column reads below throw. Only the first row returned is shown.
            dr.Read()

            hi1.Text = (dr("aln1"))
            hi2.Text = (dr("aln2"))
            hi3.Text = (dr("aln3"))
            hi4.Text = (dr("aln4"))
            hi5.Text = (dr("aln5"))
            hi6.Text = (dr("aln6"))
            hi7.Text = (dr("aln7"))
            hi8.Text = (dr("aln8"))
            hi9.Text = (dr("aln9"))
            hi10.Text = (dr("aln10"))
            hi11.Text = (dr("aln11"))
            hi12.Text = (dr("aln12"))
            hi13.Text = (dr("aln13"))
            hi14.Text = (dr("aln14"))
            hi15.Text = (dr("aln15"))

            ' The reader is closed inside Try, and the connection is closed in Finally even if a
            ' column read fails.
            dr.Close()
        Finally
            conn.Close()
        End Try


        ' Filling the fields above fires every TextChanged handler, which enables the button, so
        ' it is disabled again here, after loading.
        btnkaydet.Enabled = False

    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        Dim cmd3 As New OleDbCommand
        cmd3.Connection = conn
        conn.Open()
        Try
            ' With no WHERE clause, the same fifteen values are written to every row of tblayar.
            cmd3.CommandText = "update tblayar set aln1=?, aln2=?, aln3=?, aln4=?, aln5=?, aln6=?, aln7=?, aln8=?, aln9=?, aln10=?, aln11=?, aln12=?, aln13=?, aln14=?, aln15=?"
            ' OleDb binds "?" placeholders by position, not by name, so the loop must add
            ' parameters in the order aln1 to aln15.
            For i As Integer = 1 To 15
                ' The lookup by name finds only direct children of GroupBox4. A field placed
                ' elsewhere returns Nothing and throws here.
                cmd3.Parameters.AddWithValue("@aln" & i, GroupBox4.Controls("hi" & i).Text)
            Next
            cmd3.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        btnkaydet.Enabled = False
    End Sub

    Private Sub hi1_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles hi1.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Each of the fifteen TextChanged handlers does the same thing: any edit, including one made
    ''' by loading, marks the data as unsaved.
    ''' </summary>
    Private Sub hi1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi1.TextChanged
        btnkaydet.Enabled = True

    End Sub

    Private Sub hi2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi2.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi3.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi4.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi5.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi6.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi7.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi8.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi9.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi10.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi11.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi12.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi13.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi14.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub hi15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hi15.TextChanged
        btnkaydet.Enabled = True
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Close()
    End Sub
End Class
