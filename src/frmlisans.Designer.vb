<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlisans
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlisans))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtislemcino = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtlisans = New System.Windows.Forms.TextBox()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "İŞLEMCİ NO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtislemcino
        '
        Me.txtislemcino.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtislemcino.Location = New System.Drawing.Point(114, 3)
        Me.txtislemcino.Name = "txtislemcino"
        Me.txtislemcino.Size = New System.Drawing.Size(260, 20)
        Me.txtislemcino.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "LİSANS ANAHTARI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtlisans
        '
        Me.txtlisans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtlisans.Location = New System.Drawing.Point(114, 24)
        Me.txtlisans.Name = "txtlisans"
        Me.txtlisans.Size = New System.Drawing.Size(260, 20)
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = My.Resources.Resources.save_32x32
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkaydet.Location = New System.Drawing.Point(222, 50)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(75, 55)
        Me.btnkaydet.Text = "KAYDET"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = My.Resources.Resources.flag_32x32
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkapat.Location = New System.Drawing.Point(299, 50)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(75, 55)
        Me.btnkapat.Text = "KAPAT"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frmlisans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(378, 109)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtislemcino)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtlisans)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmlisans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtislemcino As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtlisans As System.Windows.Forms.TextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
End Class
