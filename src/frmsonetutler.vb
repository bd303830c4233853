' Lists the rows of tblalinandersler in DataGridView3 and lets the user delete the selected one.
' dersgetir refills the grid and runs on load and after each delete. The delete handler removes
' the row whose id is in the current row's first cell, then calls Form1.anahesap and reloads the
' grid. Each method opens and closes the shared connection itself.
Imports System.Data.OleDb
Public Class frmsonetutler

    Dim conn As New OleDbConnection
    Dim dr As OleDbDataReader
    Sub dersgetir()
        ' The connection string is set here too, so dersgetir works when called on its own.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        DataGridView3.Rows.Clear()
        Dim cmd As New OleDbCommand
        cmd.Connection = conn
        conn.Open()
        cmd.CommandText = "select*from tblalinandersler order by alnalinandersid"
        dr = cmd.ExecuteReader
        ' i is only a display counter; ids 4, 7 and 9 show as 1, 2 and 3.
        Dim i As Integer = 1
        Do While dr.Read()

            ' " Saat" is appended, so the cell holds text such as "3 Saat", not a number.
            DataGridView3.Rows.Add(dr("alnalinandersid"), i, dr("alntarih"), dr("alnogrenci"), dr("alnders"), dr("alnsaat") & " Saat")
            i += 1

        Loop
        dr.Close()
        conn.Close()
        ' Rows(0) would throw on an empty grid.
        If DataGridView3.RowCount > 0 Then
            DataGridView3.Rows(0).Selected = False
            ' Rows come ordered by id, so this scrolls the highest id into view.
            DataGridView3.FirstDisplayedScrollingRowIndex = DataGridView3.RowCount - 1
        End If

    End Sub

    Private Sub frmsonetutler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each opening makes a new form, so the teacher user's login (which hides Kasa) is asked again.
        SeçiliDersiSilToolStripMenuItem.Visible = Form1.KasaToolStripMenuItem.Available
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source='data.mdb';Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        dersgetir()
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellContentClick

    End Sub

    Private Sub DataGridView3_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDown
        ' Header clicks report index -1 and are skipped.
        If e.RowIndex > -1 Then
            If e.ColumnIndex > -1 Then
                DataGridView3.Item(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If
    End Sub

    Private Sub SeçiliDersiSilToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeçiliDersiSilToolStripMenuItem.Click
        ' With no rows, CurrentRow has nothing to delete.
        If DataGridView3.RowCount = 0 Then

            Exit Sub

        End If
        If MsgBox("Seçili ders silinirse bu işlemden ders istastistikleri ve hesap hareketleri etkilenecektir." & vbCrLf & vbCrLf & " Devam edilsin mi?", MsgBoxStyle.YesNo, "DİKKAT!") = MsgBoxResult.Yes Then
            Dim cmd As New OleDbCommand
            cmd.Connection = conn
            conn.Open()
            Try
                cmd.CommandText = "delete*from tblalinandersler where alnalinandersid=?"
                ' The row is deleted by its stored id, not by the displayed row number.
                cmd.Parameters.AddWithValue("?", DataGridView3.CurrentRow.Cells(0).Value)
                cmd.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            Form1.anahesap()
            dersgetir()

        End If

    End Sub
End Class
