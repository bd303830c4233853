Imports System.Data.OleDb
Public Class frmsonodemeler
    ''' <summary>
    ''' One connection shared by the listing and the delete, opened and closed around each command,
    ''' so only one reader or command uses it at a time.
    ''' </summary>
    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    Public Sub odemelistele()
        DataGridView3.Rows.Clear()
        Dim komut As New OleDbCommand
        komut.Connection = conn
        conn.Open()
        ' Rows are ordered by the date text converted to a real date, with the id breaking ties,
        ' so payments on the same day keep their insertion order.
        komut.CommandText = "select*from tblodeme  order by datevalue(alntarih),alnodemeid"
        dr = komut.ExecuteReader
        While dr.Read
            ' Column 0 holds the payment id, which the delete handler reads back, and the amount
            ' becomes text with a currency suffix.
            DataGridView3.Rows.Add(dr("alnodemeid"), dr("alntarih"), dr("alnogrenci"), dr("alnvelisi"), dr("alntutar") & " TL")
        End While
        dr.Close()
        conn.Close()
        ' On an empty result there is no row 0 to deselect or scroll to; otherwise the newest
        ' payment, last in date order, is scrolled into view.
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
            DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.RowCount - 1
        End If
    End Sub
    Private Sub frmsonodemeler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        odemelistele()
    End Sub
    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub SeçiliÖdemeyiSilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliÖdemeyiSilToolStripMenuItem.Click
        If DataGridView3.RowCount = 0 Then Exit Sub
        ' Only an answer of Yes deletes; any other answer leaves the table unchanged.
        If MsgBox("Seçili ödeme silinirse bu işlemden hesap hareketleri etkilenecektir." & vbCrLf & vbCrLf & " Devam edilsin mi?", MsgBoxStyle.YesNo, "DİKKAT!") = MsgBoxResult.Yes Then
            Dim komut As New OleDbCommand
            komut.Connection = conn
            conn.Open()
            komut.CommandText = "delete*from tblodeme where alnodemeid=?"
            ' The id comes from column 0 of the current row.
            komut.Parameters.AddWithValue("?", DataGridView3.CurrentRow.Cells(0).Value)
            komut.ExecuteNonQuery()
            conn.Close()
            Form1.anahesap()
            ' Reloading clears the grid and rebuilds it without the deleted row.
            odemelistele()
        End If
    End Sub

    Private Sub DataGridView3_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDown
        ' Negative indexes mean a header was clicked, so only a real cell is selected.
        If e.RowIndex > -1 Then : If e.ColumnIndex > -1 Then : DataGridView3.Item(e.ColumnIndex, e.RowIndex).Selected = True
        End If : End If
    End Sub
End Class
