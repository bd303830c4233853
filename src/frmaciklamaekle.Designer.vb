<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaciklamaekle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmaciklamaekle))
    Me.txtaciklama = New System.Windows.Forms.TextBox()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.btnkapat = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'txtaciklama
    '
    Me.txtaciklama.Location = New System.Drawing.Point(1, 1)
    Me.txtaciklama.Multiline = True
    Me.txtaciklama.Name = "txtaciklama"
    Me.txtaciklama.Size = New System.Drawing.Size(190, 57)
    Me.txtaciklama.TabIndex = 0
    '
    'Button1
    '
    Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Button1.Location = New System.Drawing.Point(101, 64)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(90, 23)
    Me.Button1.TabIndex = 1
    Me.Button1.Text = "Ekle"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'btnkapat
    '
    Me.btnkapat.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnkapat.Location = New System.Drawing.Point(1, 64)
    Me.btnkapat.Name = "btnkapat"
    Me.btnkapat.Size = New System.Drawing.Size(90, 23)
    Me.btnkapat.TabIndex = 2
    Me.btnkapat.Text = "İptal"
    Me.btnkapat.UseVisualStyleBackColor = True
    '
    'frmaciklamaekle
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.DarkTurquoise
    Me.ClientSize = New System.Drawing.Size(193, 92)
    Me.ControlBox = False
    Me.Controls.Add(Me.btnkapat)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.txtaciklama)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmaciklamaekle"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Açıklama Ekle"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents btnkapat As System.Windows.Forms.Button
End Class
