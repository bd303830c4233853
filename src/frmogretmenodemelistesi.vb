' Lists teacher payment records from an Access database into a grid and lets the user delete the
' selected payment after a confirmation prompt. One shared connection is opened and closed around
' each query. The load handler must set the connection string before the first listing runs. After
' a delete, Form1.anahesap is called and the list is rebuilt.
Imports System.Data.OleDb


Public Class frmogretmenodemelistesi
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader

    Sub odemelistele()
        ' Rows are cleared first so repeated calls rebuild the grid instead of appending
        ' duplicates.
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        Try
            ' Rows are sorted by the date value of alntarih, with alnodemeid breaking ties between
            ' payments on the same day.
            cmd.CommandText = "select*from tblogretmenodeme  order by datevalue(alntarih),alnodemeid"
            dr = cmd.ExecuteReader
            Do While dr.Read

                DataGridView3.Rows.Add(dr("alnodemeid"), dr("alntarih"), dr("alnogretmen"), dr("alnbransi"), dr("alntutar") & " TL")
            Loop
            dr.Close()
        Finally
            ' The connection closes even when the query or the reader throws.
            conn.Close()
        End Try
        ' With an empty grid there is no row to index, so both steps are skipped; otherwise the
        ' view scrolls to the last, latest-dated payment.
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
            DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.RowCount - 1
        End If

    End Sub



    Private Sub frmogretmenodemelistesi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        odemelistele()

    End Sub

    Private Sub SeçiliÖdemeyiSilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliÖdemeyiSilToolStripMenuItem.Click
        If DataGridView3.RowCount = 0 Then Exit Sub
        If MsgBox("Seçili ödeme silinirse bu işlemden hesap hareketleri etkilenecektir." & vbCrLf & vbCrLf & " Devam edilsin mi?", MsgBoxStyle.YesNo, "DİKKAT!") = MsgBoxResult.Yes Then
            Dim cmd As New OleDbCommand
            cmd.Connection = conn
            conn.Open()
            cmd.CommandText = "delete*from tblogretmenodeme where alnodemeid=?"
            ' The id comes from the first cell of the current row and fills the single positional
            ' placeholder.
            cmd.Parameters.AddWithValue("@alnodemeid", DataGridView3.CurrentRow.Cells(0).Value)
            cmd.ExecuteNonQuery()
            conn.Close()
            Form1.anahesap()
            odemelistele()


        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDown
        ' Header clicks report index -1, so they are ignored.
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView3(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub
End Class
