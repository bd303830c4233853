''' <summary>
''' Takes the licence key for this processor and writes it as the first line of system32.sys, the
''' file the login form checks at its next start.
''' </summary>
Public Class frmlisans

    Private Sub frmlisans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtislemcino.Text = frmgiris.cpuid()
        txtlisans.Select()
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        If Trim(txtlisans.Text) = "" Then
            MsgBox("Lisans anahtarı boş bırakılamaz.", MsgBoxStyle.Critical, "HATA!") : txtlisans.Select() : Exit Sub
        End If
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\..\..\..\microsoft\" & "system32.sys", Trim(txtlisans.Text), False)
        MsgBox("Lisans anahtarınız kaydedildi. Programın bir sonraki açılışında denetlenecektir.", MsgBoxStyle.Information, "LİSANS")
        Me.Close()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub frmlisans_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The login form's btnlisans disabled it while this form is open.
        frmgiris.Enabled = True
    End Sub
End Class
