<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkasa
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmkasa))
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.cmbaciklama = New System.Windows.Forms.ComboBox
        Me.lbislemtarihi = New System.Windows.Forms.Label
        Me.lblsoyadi = New System.Windows.Forms.Label
        Me.cmbislemtipi = New System.Windows.Forms.ComboBox
        Me.lblduzeyi = New System.Windows.Forms.Label
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.lblgunlukkasa = New System.Windows.Forms.Label
        Me.lblgunlukcikis = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblgunlukgiris = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbltoplamkasa = New System.Windows.Forms.Label
        Me.txttutar = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.btnbugun = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnyazdir = New System.Windows.Forms.Button
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmkasasil = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeçiliKaydıSilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbltarih = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.btnkapat = New System.Windows.Forms.Button
        Me.btnyeni = New System.Windows.Forms.Button
        Me.btnkaydet = New System.Windows.Forms.Button
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmkasasil.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 20)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Kasa Başlangıç Tarihi"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(119, 2)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePicker2.TabIndex = 31
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(104, 2)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(76, 20)
        Me.DateTimePicker1.TabIndex = 30
        '
        'cmbaciklama
        '
        Me.cmbaciklama.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbaciklama.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbaciklama.FormattingEnabled = True
        Me.cmbaciklama.Location = New System.Drawing.Point(104, 69)
        Me.cmbaciklama.Name = "cmbaciklama"
        Me.cmbaciklama.Size = New System.Drawing.Size(238, 21)
        Me.cmbaciklama.TabIndex = 29
        '
        'lbislemtarihi
        '
        Me.lbislemtarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbislemtarihi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbislemtarihi.ForeColor = System.Drawing.Color.Black
        Me.lbislemtarihi.Location = New System.Drawing.Point(3, 2)
        Me.lbislemtarihi.Name = "lbislemtarihi"
        Me.lbislemtarihi.Size = New System.Drawing.Size(100, 20)
        Me.lbislemtarihi.TabIndex = 0
        Me.lbislemtarihi.Text = "TARİH"
        Me.lbislemtarihi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsoyadi
        '
        Me.lblsoyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblsoyadi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblsoyadi.ForeColor = System.Drawing.Color.Black
        Me.lblsoyadi.Location = New System.Drawing.Point(3, 69)
        Me.lblsoyadi.Name = "lblsoyadi"
        Me.lblsoyadi.Size = New System.Drawing.Size(100, 20)
        Me.lblsoyadi.TabIndex = 0
        Me.lblsoyadi.Text = "AÇIKLAMA"
        Me.lblsoyadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbislemtipi
        '
        Me.cmbislemtipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbislemtipi.FormattingEnabled = True
        Me.cmbislemtipi.Items.AddRange(New Object() {"GİRİŞ", "ÇIKIŞ"})
        Me.cmbislemtipi.Location = New System.Drawing.Point(104, 24)
        Me.cmbislemtipi.Name = "cmbislemtipi"
        Me.cmbislemtipi.Size = New System.Drawing.Size(76, 21)
        Me.cmbislemtipi.TabIndex = 3
        '
        'lblduzeyi
        '
        Me.lblduzeyi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblduzeyi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblduzeyi.ForeColor = System.Drawing.Color.Black
        Me.lblduzeyi.Location = New System.Drawing.Point(3, 24)
        Me.lblduzeyi.Name = "lblduzeyi"
        Me.lblduzeyi.Size = New System.Drawing.Size(100, 21)
        Me.lblduzeyi.TabIndex = 0
        Me.lblduzeyi.Text = "İŞLEM TİPİ"
        Me.lblduzeyi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(119, 23)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePicker3.TabIndex = 32
        '
        'lblgunlukkasa
        '
        Me.lblgunlukkasa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblgunlukkasa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblgunlukkasa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgunlukkasa.ForeColor = System.Drawing.Color.Black
        Me.lblgunlukkasa.Location = New System.Drawing.Point(447, 291)
        Me.lblgunlukkasa.Name = "lblgunlukkasa"
        Me.lblgunlukkasa.Size = New System.Drawing.Size(87, 20)
        Me.lblgunlukkasa.TabIndex = 30
        Me.lblgunlukkasa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblgunlukcikis
        '
        Me.lblgunlukcikis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblgunlukcikis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblgunlukcikis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgunlukcikis.ForeColor = System.Drawing.Color.Black
        Me.lblgunlukcikis.Location = New System.Drawing.Point(266, 291)
        Me.lblgunlukcikis.Name = "lblgunlukcikis"
        Me.lblgunlukcikis.Size = New System.Drawing.Size(82, 20)
        Me.lblgunlukcikis.TabIndex = 28
        Me.lblgunlukcikis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(195, 291)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "ÇIKIŞ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblgunlukgiris
        '
        Me.lblgunlukgiris.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblgunlukgiris.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblgunlukgiris.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgunlukgiris.ForeColor = System.Drawing.Color.Black
        Me.lblgunlukgiris.Location = New System.Drawing.Point(74, 291)
        Me.lblgunlukgiris.Name = "lblgunlukgiris"
        Me.lblgunlukgiris.Size = New System.Drawing.Size(82, 20)
        Me.lblgunlukgiris.TabIndex = 26
        Me.lblgunlukgiris.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "GİRİŞ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(376, 291)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "TOPLAM"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltoplamkasa
        '
        Me.lbltoplamkasa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbltoplamkasa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltoplamkasa.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamkasa.ForeColor = System.Drawing.Color.DarkGreen
        Me.lbltoplamkasa.Location = New System.Drawing.Point(365, 29)
        Me.lbltoplamkasa.Name = "lbltoplamkasa"
        Me.lbltoplamkasa.Size = New System.Drawing.Size(189, 72)
        Me.lbltoplamkasa.TabIndex = 41
        Me.lbltoplamkasa.Text = "1275 TL"
        Me.lbltoplamkasa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(104, 47)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(76, 20)
        Me.txttutar.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.btnbugun)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.btnyazdir)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.DateTimePicker3)
        Me.Panel5.Controls.Add(Me.DateTimePicker2)
        Me.Panel5.Controls.Add(Me.lblgunlukkasa)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.lblgunlukcikis)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.lblgunlukgiris)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.DataGridView2)
        Me.Panel5.Location = New System.Drawing.Point(12, 106)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(542, 317)
        Me.Panel5.TabIndex = 36
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(247, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(133, 17)
        Me.CheckBox1.TabIndex = 44
        Me.CheckBox1.Text = "Giriş ve Çıkışları Grupla"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'btnbugun
        '
        Me.btnbugun.BackColor = System.Drawing.Color.PeachPuff
        Me.btnbugun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnbugun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbugun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnbugun.Image = My.Resources.Resources.house_32x32
        Me.btnbugun.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnbugun.Location = New System.Drawing.Point(386, 2)
        Me.btnbugun.Name = "btnbugun"
        Me.btnbugun.Size = New System.Drawing.Size(71, 41)
        Me.btnbugun.TabIndex = 43
        Me.btnbugun.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnbugun.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 20)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Kasa Bitiş Tarihi"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnyazdir
        '
        Me.btnyazdir.BackColor = System.Drawing.Color.PeachPuff
        Me.btnyazdir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyazdir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyazdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyazdir.Image = My.Resources.Resources.print_32x32
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnyazdir.Location = New System.Drawing.Point(463, 2)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(71, 41)
        Me.btnyazdir.TabIndex = 42
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyazdir.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.PapayaWhip
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column4, Me.Column1})
        Me.DataGridView2.ContextMenuStrip = Me.cmkasasil
        Me.DataGridView2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.Location = New System.Drawing.Point(3, 49)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 18
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(532, 239)
        Me.DataGridView2.TabIndex = 23
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "TARİH"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "İŞLEM TİPİ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "TUTAR"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 70
        '
        'Column1
        '
        Me.Column1.HeaderText = "AÇIKLAMA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 292
        '
        'cmkasasil
        '
        Me.cmkasasil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeçiliKaydıSilToolStripMenuItem})
        Me.cmkasasil.Name = "cmkasasil"
        Me.cmkasasil.Size = New System.Drawing.Size(149, 26)
        '
        'SeçiliKaydıSilToolStripMenuItem
        '
        Me.SeçiliKaydıSilToolStripMenuItem.Name = "SeçiliKaydıSilToolStripMenuItem"
        Me.SeçiliKaydıSilToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.SeçiliKaydıSilToolStripMenuItem.Text = "Seçili Kaydı Sil"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TUTAR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltarih
        '
        Me.lbltarih.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbltarih.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltarih.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbltarih.Location = New System.Drawing.Point(365, 3)
        Me.lbltarih.Name = "lbltarih"
        Me.lbltarih.Size = New System.Drawing.Size(189, 25)
        Me.lbltarih.TabIndex = 39
        Me.lbltarih.Text = "12 Nisan Çarşamba 2013"
        Me.lbltarih.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.DateTimePicker1)
        Me.Panel7.Controls.Add(Me.cmbaciklama)
        Me.Panel7.Controls.Add(Me.lbislemtarihi)
        Me.Panel7.Controls.Add(Me.lblsoyadi)
        Me.Panel7.Controls.Add(Me.cmbislemtipi)
        Me.Panel7.Controls.Add(Me.lblduzeyi)
        Me.Panel7.Controls.Add(Me.txttutar)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Location = New System.Drawing.Point(12, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(347, 98)
        Me.Panel7.TabIndex = 35
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkapat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkapat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkapat.Image = My.Resources.Resources.flag_32x32
        Me.btnkapat.Location = New System.Drawing.Point(560, 368)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(71, 55)
        Me.btnkapat.TabIndex = 40
        Me.btnkapat.Text = "KAPAT"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkapat.UseVisualStyleBackColor = False
        '
        'btnyeni
        '
        Me.btnyeni.BackColor = System.Drawing.Color.PeachPuff
        Me.btnyeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyeni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyeni.Image = My.Resources.Resources.briefcase_32x32
        Me.btnyeni.Location = New System.Drawing.Point(560, 3)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(71, 55)
        Me.btnyeni.TabIndex = 38
        Me.btnyeni.Text = "YENİ"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyeni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnyeni.UseVisualStyleBackColor = False
        '
        'btnkaydet
        '
        Me.btnkaydet.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkaydet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkaydet.Image = My.Resources.Resources.save_32x32
        Me.btnkaydet.Location = New System.Drawing.Point(560, 75)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(71, 55)
        Me.btnkaydet.TabIndex = 37
        Me.btnkaydet.Text = "KAYDET"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkaydet.UseVisualStyleBackColor = False
        '
        'frmkasa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(637, 426)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.lbltoplamkasa)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.lbltarih)
        Me.Controls.Add(Me.Panel7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmkasa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KASA"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmkasasil.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbaciklama As System.Windows.Forms.ComboBox
    Friend WithEvents lbislemtarihi As System.Windows.Forms.Label
    Friend WithEvents lblsoyadi As System.Windows.Forms.Label
    Friend WithEvents cmbislemtipi As System.Windows.Forms.ComboBox
    Friend WithEvents lblduzeyi As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblgunlukkasa As System.Windows.Forms.Label
    Friend WithEvents lblgunlukcikis As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblgunlukgiris As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbltoplamkasa As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents cmkasasil As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeçiliKaydıSilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbltarih As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnbugun As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
