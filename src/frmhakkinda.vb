''' <summary>
''' About window that shows the title with the version on load and closes on its button.
''' </summary>
Public Class frmhakkinda


    Private Sub frmhakkinda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Özel Ders Takip Büro v" & My.Application.Info.Version.ToString(2)
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
End Class
