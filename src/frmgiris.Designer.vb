<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgiris))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnlisans = New System.Windows.Forms.Button
        Me.btniptal = New System.Windows.Forms.Button
        Me.btngiris = New System.Windows.Forms.Button
        Me.txtkulsifre = New System.Windows.Forms.TextBox
        Me.txtkuladi = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(307, 18)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Özel Ders Takip Programı v.2.1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnlisans
        '
        Me.btnlisans.BackColor = System.Drawing.Color.Transparent
        Me.btnlisans.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnlisans.FlatAppearance.BorderSize = 0
        Me.btnlisans.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnlisans.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnlisans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnlisans.ForeColor = System.Drawing.Color.Black
        Me.btnlisans.Location = New System.Drawing.Point(128, 121)
        Me.btnlisans.Name = "btnlisans"
        Me.btnlisans.Size = New System.Drawing.Size(75, 32)
        Me.btnlisans.TabIndex = 10
        Me.btnlisans.Text = "LİSANS"
        Me.btnlisans.UseVisualStyleBackColor = False
        Me.btnlisans.Visible = False
        '
        'btniptal
        '
        Me.btniptal.BackColor = System.Drawing.Color.Transparent
        Me.btniptal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btniptal.FlatAppearance.BorderSize = 0
        Me.btniptal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btniptal.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btniptal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btniptal.ForeColor = System.Drawing.Color.Black
        Me.btniptal.Location = New System.Drawing.Point(46, 121)
        Me.btniptal.Name = "btniptal"
        Me.btniptal.Size = New System.Drawing.Size(75, 32)
        Me.btniptal.TabIndex = 8
        Me.btniptal.Text = "İPTAL"
        Me.btniptal.UseVisualStyleBackColor = False
        '
        'btngiris
        '
        Me.btngiris.BackColor = System.Drawing.Color.Transparent
        Me.btngiris.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btngiris.FlatAppearance.BorderSize = 0
        Me.btngiris.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btngiris.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btngiris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btngiris.ForeColor = System.Drawing.Color.Black
        Me.btngiris.Location = New System.Drawing.Point(210, 121)
        Me.btngiris.Name = "btngiris"
        Me.btngiris.Size = New System.Drawing.Size(75, 32)
        Me.btngiris.TabIndex = 9
        Me.btngiris.Text = "GİRİŞ"
        Me.btngiris.UseVisualStyleBackColor = False
        '
        'txtkulsifre
        '
        Me.txtkulsifre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtkulsifre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkulsifre.Location = New System.Drawing.Point(156, 87)
        Me.txtkulsifre.Name = "txtkulsifre"
        Me.txtkulsifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtkulsifre.Size = New System.Drawing.Size(132, 19)
        Me.txtkulsifre.TabIndex = 7
        Me.txtkulsifre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtkuladi
        '
        Me.txtkuladi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtkuladi.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkuladi.Location = New System.Drawing.Point(156, 54)
        Me.txtkuladi.Name = "txtkuladi"
        Me.txtkuladi.Size = New System.Drawing.Size(132, 19)
        Me.txtkuladi.TabIndex = 6
        Me.txtkuladi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmgiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackgroundImage = Global.Özel_Ders_Takip_Büro.My.Resources.Resources.girisson1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(331, 177)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnlisans)
        Me.Controls.Add(Me.btniptal)
        Me.Controls.Add(Me.btngiris)
        Me.Controls.Add(Me.txtkulsifre)
        Me.Controls.Add(Me.txtkuladi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmgiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmgiris"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnlisans As System.Windows.Forms.Button
    Friend WithEvents btniptal As System.Windows.Forms.Button
    Friend WithEvents btngiris As System.Windows.Forms.Button
    Friend WithEvents txtkulsifre As System.Windows.Forms.TextBox
    Friend WithEvents txtkuladi As System.Windows.Forms.TextBox
End Class
