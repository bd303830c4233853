Imports App = Özel_Ders_Takip_Büro.My.MyProject

''' <summary>
''' Checks the login screen before anyone logs in.
''' </summary>
Public Class GirisTests
    <Fact>
    Public Sub LoginScreenShowsTheDemoDaysLeft()
        Ui.Run(Sub()
                   App.Forms.frmgiris.Show()
                   ' Until a licence is in place, the login label shows the remaining demo days.
                   Assert.Matches("\(Demo : \d+ Gün kaldı\.\)", App.Forms.frmgiris.Label1.Text)
                   Assert.True(App.Forms.frmgiris.btngiris.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyUserNameIsRefused()
        Ui.Run(Sub()
                   Ui.Login("", "deneme")
                   ' An empty user name is refused with its own message, and the main form stays
                   ' hidden.
                   Assert.Equal({"HATA!: Kullanıcı Adı alanı boş bırakılamaz."}, Ui.Messages)
                   Assert.False(App.Forms.Form1.Visible)
               End Sub)
    End Sub
End Class
