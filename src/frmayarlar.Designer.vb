<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmayarlar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmayarlar))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.hi15 = New System.Windows.Forms.MaskedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.hi14 = New System.Windows.Forms.MaskedTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.hi13 = New System.Windows.Forms.MaskedTextBox
        Me.hi12 = New System.Windows.Forms.MaskedTextBox
        Me.hi11 = New System.Windows.Forms.MaskedTextBox
        Me.hi10 = New System.Windows.Forms.MaskedTextBox
        Me.hi9 = New System.Windows.Forms.MaskedTextBox
        Me.hi8 = New System.Windows.Forms.MaskedTextBox
        Me.hi7 = New System.Windows.Forms.MaskedTextBox
        Me.hi6 = New System.Windows.Forms.MaskedTextBox
        Me.hi5 = New System.Windows.Forms.MaskedTextBox
        Me.hi4 = New System.Windows.Forms.MaskedTextBox
        Me.hi3 = New System.Windows.Forms.MaskedTextBox
        Me.hi2 = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.hi1 = New System.Windows.Forms.MaskedTextBox
        Me.btnkaydet = New System.Windows.Forms.Button
        Me.btnkapat = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.hi15)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.hi14)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.hi13)
        Me.GroupBox4.Controls.Add(Me.hi12)
        Me.GroupBox4.Controls.Add(Me.hi11)
        Me.GroupBox4.Controls.Add(Me.hi10)
        Me.GroupBox4.Controls.Add(Me.hi9)
        Me.GroupBox4.Controls.Add(Me.hi8)
        Me.GroupBox4.Controls.Add(Me.hi7)
        Me.GroupBox4.Controls.Add(Me.hi6)
        Me.GroupBox4.Controls.Add(Me.hi5)
        Me.GroupBox4.Controls.Add(Me.hi4)
        Me.GroupBox4.Controls.Add(Me.hi3)
        Me.GroupBox4.Controls.Add(Me.hi2)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.hi1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(228, 198)
        Me.GroupBox4.TabIndex = 151
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ders Saatleri"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(117, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 20)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "15.Ders"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hi15
        '
        Me.hi15.Location = New System.Drawing.Point(168, 146)
        Me.hi15.Mask = "00:00"
        Me.hi15.Name = "hi15"
        Me.hi15.Size = New System.Drawing.Size(36, 20)
        Me.hi15.TabIndex = 37
        Me.hi15.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(117, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 20)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "14.Ders"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hi14
        '
        Me.hi14.Location = New System.Drawing.Point(168, 125)
        Me.hi14.Mask = "00:00"
        Me.hi14.Name = "hi14"
        Me.hi14.Size = New System.Drawing.Size(36, 20)
        Me.hi14.TabIndex = 35
        Me.hi14.ValidatingType = GetType(Date)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(117, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 20)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "13.Ders"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(117, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 20)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "12.Ders"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(117, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 20)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "11.Ders"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(117, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 20)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "10.Ders"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(117, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 20)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "9.Ders"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(15, 167)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 20)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "8.Ders"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(15, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "7.Ders"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(15, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 20)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "6.Ders"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(15, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 20)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "5.Ders"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(15, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "4.Ders"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(15, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 20)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "3.Ders"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(15, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "2.Ders"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hi13
        '
        Me.hi13.Location = New System.Drawing.Point(168, 104)
        Me.hi13.Mask = "00:00"
        Me.hi13.Name = "hi13"
        Me.hi13.Size = New System.Drawing.Size(36, 20)
        Me.hi13.TabIndex = 21
        Me.hi13.ValidatingType = GetType(Date)
        '
        'hi12
        '
        Me.hi12.Location = New System.Drawing.Point(168, 83)
        Me.hi12.Mask = "00:00"
        Me.hi12.Name = "hi12"
        Me.hi12.Size = New System.Drawing.Size(36, 20)
        Me.hi12.TabIndex = 20
        Me.hi12.ValidatingType = GetType(Date)
        '
        'hi11
        '
        Me.hi11.Location = New System.Drawing.Point(168, 62)
        Me.hi11.Mask = "00:00"
        Me.hi11.Name = "hi11"
        Me.hi11.Size = New System.Drawing.Size(36, 20)
        Me.hi11.TabIndex = 19
        Me.hi11.ValidatingType = GetType(Date)
        '
        'hi10
        '
        Me.hi10.Location = New System.Drawing.Point(168, 41)
        Me.hi10.Mask = "00:00"
        Me.hi10.Name = "hi10"
        Me.hi10.Size = New System.Drawing.Size(36, 20)
        Me.hi10.TabIndex = 18
        Me.hi10.ValidatingType = GetType(Date)
        '
        'hi9
        '
        Me.hi9.Location = New System.Drawing.Point(168, 20)
        Me.hi9.Mask = "00:00"
        Me.hi9.Name = "hi9"
        Me.hi9.Size = New System.Drawing.Size(36, 20)
        Me.hi9.TabIndex = 17
        Me.hi9.ValidatingType = GetType(Date)
        '
        'hi8
        '
        Me.hi8.Location = New System.Drawing.Point(59, 167)
        Me.hi8.Mask = "00:00"
        Me.hi8.Name = "hi8"
        Me.hi8.Size = New System.Drawing.Size(36, 20)
        Me.hi8.TabIndex = 16
        Me.hi8.ValidatingType = GetType(Date)
        '
        'hi7
        '
        Me.hi7.Location = New System.Drawing.Point(59, 146)
        Me.hi7.Mask = "00:00"
        Me.hi7.Name = "hi7"
        Me.hi7.Size = New System.Drawing.Size(36, 20)
        Me.hi7.TabIndex = 15
        Me.hi7.ValidatingType = GetType(Date)
        '
        'hi6
        '
        Me.hi6.Location = New System.Drawing.Point(59, 125)
        Me.hi6.Mask = "00:00"
        Me.hi6.Name = "hi6"
        Me.hi6.Size = New System.Drawing.Size(36, 20)
        Me.hi6.TabIndex = 14
        Me.hi6.ValidatingType = GetType(Date)
        '
        'hi5
        '
        Me.hi5.Location = New System.Drawing.Point(59, 104)
        Me.hi5.Mask = "00:00"
        Me.hi5.Name = "hi5"
        Me.hi5.Size = New System.Drawing.Size(36, 20)
        Me.hi5.TabIndex = 13
        Me.hi5.ValidatingType = GetType(Date)
        '
        'hi4
        '
        Me.hi4.Location = New System.Drawing.Point(59, 83)
        Me.hi4.Mask = "00:00"
        Me.hi4.Name = "hi4"
        Me.hi4.Size = New System.Drawing.Size(36, 20)
        Me.hi4.TabIndex = 12
        Me.hi4.ValidatingType = GetType(Date)
        '
        'hi3
        '
        Me.hi3.Location = New System.Drawing.Point(59, 62)
        Me.hi3.Mask = "00:00"
        Me.hi3.Name = "hi3"
        Me.hi3.Size = New System.Drawing.Size(36, 20)
        Me.hi3.TabIndex = 11
        Me.hi3.ValidatingType = GetType(Date)
        '
        'hi2
        '
        Me.hi2.Location = New System.Drawing.Point(59, 41)
        Me.hi2.Mask = "00:00"
        Me.hi2.Name = "hi2"
        Me.hi2.Size = New System.Drawing.Size(36, 20)
        Me.hi2.TabIndex = 10
        Me.hi2.ValidatingType = GetType(Date)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(15, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "1.Ders"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hi1
        '
        Me.hi1.Location = New System.Drawing.Point(59, 20)
        Me.hi1.Mask = "00:00"
        Me.hi1.Name = "hi1"
        Me.hi1.Size = New System.Drawing.Size(36, 20)
        Me.hi1.TabIndex = 8
        Me.hi1.ValidatingType = GetType(Date)
        '
        'btnkaydet
        '
        Me.btnkaydet.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkaydet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkaydet.Image = My.Resources.Resources.save_32x32
        Me.btnkaydet.Location = New System.Drawing.Point(130, 216)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(110, 55)
        Me.btnkaydet.TabIndex = 152
        Me.btnkaydet.Text = "KAYDET"
        Me.btnkaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkaydet.UseVisualStyleBackColor = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkapat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkapat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkapat.Image = My.Resources.Resources.flag_32x32
        Me.btnkapat.Location = New System.Drawing.Point(12, 216)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(110, 55)
        Me.btnkapat.TabIndex = 153
        Me.btnkapat.Text = "KAPAT"
        Me.btnkapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkapat.UseVisualStyleBackColor = False
        '
        'frmayarlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(251, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmayarlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ders Saatleri"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents hi13 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi9 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi8 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi7 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hi2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents hi1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hi15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hi14 As System.Windows.Forms.MaskedTextBox
End Class
