''' <summary>
''' Stands in for a modal dialog: it disables frmogretmen while open, copies txtaciklama's text into
''' that form's current DataGridView1 cell on Button1, and re-enables frmogretmen when it closes.
''' </summary>
Public Class frmaciklamaekle

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' If DataGridView1 has no current cell, CurrentCell is Nothing and this line throws.
    frmogretmen.DataGridView1.CurrentCell.Value = txtaciklama.Text
    Me.Close()
  End Sub

  Private Sub frmaciklamaekle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' FormClosing runs for Button1, btnkapat and the window's close box alike, so each of these
    ' ways of closing re-enables frmogretmen.
    frmogretmen.Enabled = True
  End Sub

  Private Sub frmaciklamaekle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    frmogretmen.Enabled = False
  End Sub

  Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
    Me.Close()
  End Sub

  Private Sub txtaciklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaciklama.TextChanged
    ' Any edit enables btnkaydet, even if the dialog is then closed with btnkapat and nothing is
    ' written to the grid.
    frmogretmen.btnkaydet.Enabled = True
  End Sub
End Class
