<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkullanici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmkullanici))
        Me.btntamam = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbladi = New System.Windows.Forms.Label
        Me.txtyenisifre = New System.Windows.Forms.TextBox
        Me.txteskisifre = New System.Windows.Forms.TextBox
        Me.txtadi = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtadi2 = New System.Windows.Forms.TextBox
        Me.txtyenisifre2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btntamam
        '
        Me.btntamam.BackColor = System.Drawing.Color.PeachPuff
        Me.btntamam.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btntamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntamam.Location = New System.Drawing.Point(7, 211)
        Me.btntamam.Name = "btntamam"
        Me.btntamam.Size = New System.Drawing.Size(249, 32)
        Me.btntamam.TabIndex = 4
        Me.btntamam.Text = "TAMAM"
        Me.btntamam.UseVisualStyleBackColor = False
        Me.btntamam.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Yeni Şifre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(237, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Lütfen yönetici şifresini giriniz."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbladi
        '
        Me.lbladi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbladi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbladi.ForeColor = System.Drawing.Color.Black
        Me.lbladi.Location = New System.Drawing.Point(6, 14)
        Me.lbladi.Name = "lbladi"
        Me.lbladi.Size = New System.Drawing.Size(100, 20)
        Me.lbladi.TabIndex = 9
        Me.lbladi.Text = "Kullanıcı Adı"
        Me.lbladi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtyenisifre
        '
        Me.txtyenisifre.Location = New System.Drawing.Point(107, 37)
        Me.txtyenisifre.Name = "txtyenisifre"
        Me.txtyenisifre.Size = New System.Drawing.Size(136, 20)
        Me.txtyenisifre.TabIndex = 3
        '
        'txteskisifre
        '
        Me.txteskisifre.Location = New System.Drawing.Point(13, 32)
        Me.txteskisifre.Name = "txteskisifre"
        Me.txteskisifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txteskisifre.Size = New System.Drawing.Size(237, 20)
        Me.txteskisifre.TabIndex = 1
        Me.txteskisifre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtadi
        '
        Me.txtadi.Location = New System.Drawing.Point(107, 14)
        Me.txtadi.Name = "txtadi"
        Me.txtadi.Size = New System.Drawing.Size(136, 20)
        Me.txtadi.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtadi)
        Me.GroupBox1.Controls.Add(Me.txtyenisifre)
        Me.GroupBox1.Controls.Add(Me.lbladi)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 69)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Yönetici"
        Me.GroupBox1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtadi2)
        Me.GroupBox2.Controls.Add(Me.txtyenisifre2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 133)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(249, 72)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Öğretmen"
        Me.GroupBox2.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Yeni Şifre"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtadi2
        '
        Me.txtadi2.Location = New System.Drawing.Point(107, 16)
        Me.txtadi2.Name = "txtadi2"
        Me.txtadi2.Size = New System.Drawing.Size(136, 20)
        Me.txtadi2.TabIndex = 10
        '
        'txtyenisifre2
        '
        Me.txtyenisifre2.Location = New System.Drawing.Point(107, 39)
        Me.txtyenisifre2.Name = "txtyenisifre2"
        Me.txtyenisifre2.Size = New System.Drawing.Size(136, 20)
        Me.txtyenisifre2.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Kullanıcı Adı"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmkullanici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(262, 253)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btntamam)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txteskisifre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmkullanici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kullanıcı Giriş Ayarları"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btntamam As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbladi As System.Windows.Forms.Label
    Friend WithEvents txtyenisifre As System.Windows.Forms.TextBox
    Friend WithEvents txteskisifre As System.Windows.Forms.TextBox
    Friend WithEvents txtadi As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtadi2 As System.Windows.Forms.TextBox
    Friend WithEvents txtyenisifre2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
