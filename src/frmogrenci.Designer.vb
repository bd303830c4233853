Partial Class frmogrenci
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmogrenci))
        Me.txtsoyadi = New System.Windows.Forms.TextBox()
        Me.txtadi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbsinifi = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttelefonu = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtvelitelefonu = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeçiliDersiİptalEtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnyeniders = New System.Windows.Forms.Button()
        Me.txtkuruma = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtogretmene = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtdersucreti = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbogretmen = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbders = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblistatistik = New System.Windows.Forms.Label()
        Me.btndersleriyazdir = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmderssil = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeçiliDersiİptalEtToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtodemetutari = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmodemesil = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeçiliÖdemeyiİptalEtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnodeme = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtadresi = New System.Windows.Forms.TextBox()
        Me.lblogrencino = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txttoplamucret = New System.Windows.Forms.TextBox()
        Me.txttoplamalinan = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txttoplamkalan = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtvelisi = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmderssil.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmodemesil.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtsoyadi
        '
        Me.txtsoyadi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsoyadi.Location = New System.Drawing.Point(104, 34)
        Me.txtsoyadi.Name = "txtsoyadi"
        Me.txtsoyadi.Size = New System.Drawing.Size(137, 20)
        Me.txtsoyadi.TabIndex = 9
        '
        'txtadi
        '
        Me.txtadi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtadi.Location = New System.Drawing.Point(104, 12)
        Me.txtadi.Name = "txtadi"
        Me.txtadi.Size = New System.Drawing.Size(137, 20)
        Me.txtadi.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(3, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "SOYADI"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "ADI"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(3, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "SINIFI"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbsinifi
        '
        Me.cmbsinifi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsinifi.FormattingEnabled = True
        Me.cmbsinifi.Location = New System.Drawing.Point(104, 55)
        Me.cmbsinifi.Name = "cmbsinifi"
        Me.cmbsinifi.Size = New System.Drawing.Size(137, 21)
        Me.cmbsinifi.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(3, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "TELEFONU"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttelefonu
        '
        Me.txttelefonu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttelefonu.Location = New System.Drawing.Point(104, 77)
        Me.txttelefonu.Name = "txttelefonu"
        Me.txttelefonu.Size = New System.Drawing.Size(137, 20)
        Me.txttelefonu.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(264, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "VELİ TELEFONU"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtvelitelefonu
        '
        Me.txtvelitelefonu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtvelitelefonu.Location = New System.Drawing.Point(361, 12)
        Me.txtvelitelefonu.Name = "txtvelitelefonu"
        Me.txtvelitelefonu.Size = New System.Drawing.Size(219, 20)
        Me.txtvelitelefonu.TabIndex = 13
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(4, 135)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(580, 253)
        Me.TabControl1.TabIndex = 16
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.BurlyWood
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.DataGridView2)
        Me.TabPage1.Controls.Add(Me.btnyeniders)
        Me.TabPage1.Controls.Add(Me.txtkuruma)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtogretmene)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtdersucreti)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.cmbogretmen)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.cmbders)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(572, 227)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ALINACAK DERSLERİ TANIMLA"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(187, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 20)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "TL"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(187, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 20)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "TL"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(187, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 20)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "TL"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.BurlyWood
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column15, Me.Column16, Me.Column17, Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView2.Location = New System.Drawing.Point(218, 18)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 20
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(348, 203)
        Me.DataGridView2.TabIndex = 28
        '
        'Column15
        '
        Me.Column15.HeaderText = "id"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Visible = False
        '
        'Column16
        '
        Me.Column16.HeaderText = "Ders"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Width = 70
        '
        'Column17
        '
        Me.Column17.HeaderText = "Öğretmen"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.Width = 105
        '
        'Column1
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column1.HeaderText = "D.Ücreti"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 50
        '
        'Column2
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column2.HeaderText = "Öğretmene"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 65
        '
        'Column3
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column3.HeaderText = "Kuruma"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 50
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeçiliDersiİptalEtToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(170, 26)
        '
        'SeçiliDersiİptalEtToolStripMenuItem
        '
        Me.SeçiliDersiİptalEtToolStripMenuItem.Name = "SeçiliDersiİptalEtToolStripMenuItem"
        Me.SeçiliDersiİptalEtToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SeçiliDersiİptalEtToolStripMenuItem.Text = "Seçili Dersi İptal Et"
        '
        'btnyeniders
        '
        Me.btnyeniders.BackColor = System.Drawing.Color.PeachPuff
        Me.btnyeniders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyeniders.Enabled = False
        Me.btnyeniders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyeniders.Image = My.Resources.Resources.round_add_32x32
        Me.btnyeniders.Location = New System.Drawing.Point(6, 161)
        Me.btnyeniders.Name = "btnyeniders"
        Me.btnyeniders.Size = New System.Drawing.Size(206, 60)
        Me.btnyeniders.TabIndex = 27
        Me.btnyeniders.Text = "DERS TANIMLA"
        Me.btnyeniders.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyeniders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnyeniders.UseVisualStyleBackColor = False
        '
        'txtkuruma
        '
        Me.txtkuruma.BackColor = System.Drawing.SystemColors.Window
        Me.txtkuruma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtkuruma.Location = New System.Drawing.Point(107, 106)
        Me.txtkuruma.Name = "txtkuruma"
        Me.txtkuruma.ReadOnly = True
        Me.txtkuruma.ShortcutsEnabled = False
        Me.txtkuruma.Size = New System.Drawing.Size(78, 20)
        Me.txtkuruma.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(6, 106)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "KURUMA"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtogretmene
        '
        Me.txtogretmene.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtogretmene.Location = New System.Drawing.Point(107, 84)
        Me.txtogretmene.Name = "txtogretmene"
        Me.txtogretmene.ShortcutsEnabled = False
        Me.txtogretmene.Size = New System.Drawing.Size(78, 20)
        Me.txtogretmene.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(6, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "ÖĞRETMENE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtdersucreti
        '
        Me.txtdersucreti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdersucreti.Location = New System.Drawing.Point(107, 62)
        Me.txtdersucreti.Name = "txtdersucreti"
        Me.txtdersucreti.ShortcutsEnabled = False
        Me.txtdersucreti.Size = New System.Drawing.Size(78, 20)
        Me.txtdersucreti.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(6, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "DERS ÜCRETİ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbogretmen
        '
        Me.cmbogretmen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbogretmen.FormattingEnabled = True
        Me.cmbogretmen.Location = New System.Drawing.Point(107, 39)
        Me.cmbogretmen.Name = "cmbogretmen"
        Me.cmbogretmen.Size = New System.Drawing.Size(105, 21)
        Me.cmbogretmen.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(6, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "ÖĞRETMEN"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbders
        '
        Me.cmbders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbders.FormattingEnabled = True
        Me.cmbders.Location = New System.Drawing.Point(107, 17)
        Me.cmbders.Name = "cmbders"
        Me.cmbders.Size = New System.Drawing.Size(105, 21)
        Me.cmbders.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(6, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "DERS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.BurlyWood
        Me.TabPage3.Controls.Add(Me.lblistatistik)
        Me.TabPage3.Controls.Add(Me.btndersleriyazdir)
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(572, 227)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "YAPILAN DERSLER"
        '
        'lblistatistik
        '
        Me.lblistatistik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblistatistik.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblistatistik.Location = New System.Drawing.Point(4, 189)
        Me.lblistatistik.Name = "lblistatistik"
        Me.lblistatistik.Size = New System.Drawing.Size(451, 32)
        Me.lblistatistik.TabIndex = 42
        Me.lblistatistik.Text = "Label24"
        '
        'btndersleriyazdir
        '
        Me.btndersleriyazdir.BackColor = System.Drawing.Color.PeachPuff
        Me.btndersleriyazdir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btndersleriyazdir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndersleriyazdir.Location = New System.Drawing.Point(461, 189)
        Me.btndersleriyazdir.Name = "btndersleriyazdir"
        Me.btndersleriyazdir.Size = New System.Drawing.Size(108, 32)
        Me.btndersleriyazdir.TabIndex = 41
        Me.btndersleriyazdir.Text = "LİSTEYİ YAZDIR"
        Me.btndersleriyazdir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btndersleriyazdir.UseVisualStyleBackColor = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.BurlyWood
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.Column4, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.Column5, Me.Column6})
        Me.DataGridView3.ContextMenuStrip = Me.cmderssil
        Me.DataGridView3.Location = New System.Drawing.Point(4, 3)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowTemplate.Height = 20
        Me.DataGridView3.RowTemplate.ReadOnly = True
        Me.DataGridView3.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(565, 183)
        Me.DataGridView3.TabIndex = 29
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "id"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tarih"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 70
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Ders"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 105
        '
        'Column4
        '
        Me.Column4.HeaderText = "Öğretmen"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "Saat"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn9.HeaderText = "Ücret"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 65
        '
        'Column5
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column5.HeaderText = "Öğretmene"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 70
        '
        'Column6
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column6.HeaderText = "Kuruma"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        '
        'cmderssil
        '
        Me.cmderssil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeçiliDersiİptalEtToolStripMenuItem1})
        Me.cmderssil.Name = "cmderssil"
        Me.cmderssil.Size = New System.Drawing.Size(170, 26)
        '
        'SeçiliDersiİptalEtToolStripMenuItem1
        '
        Me.SeçiliDersiİptalEtToolStripMenuItem1.Name = "SeçiliDersiİptalEtToolStripMenuItem1"
        Me.SeçiliDersiİptalEtToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.SeçiliDersiİptalEtToolStripMenuItem1.Text = "Seçili Dersi İptal Et"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.BurlyWood
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.txtaciklama)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.txtodemetutari)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.DateTimePicker1)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.btnodeme)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(572, 227)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ÖDEMELER"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(187, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 20)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "TL"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtaciklama
        '
        Me.txtaciklama.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtaciklama.Location = New System.Drawing.Point(3, 92)
        Me.txtaciklama.Multiline = True
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(209, 80)
        Me.txtaciklama.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(3, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(209, 20)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "AÇIKLAMA"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtodemetutari
        '
        Me.txtodemetutari.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtodemetutari.Location = New System.Drawing.Point(123, 48)
        Me.txtodemetutari.Name = "txtodemetutari"
        Me.txtodemetutari.ShortcutsEnabled = False
        Me.txtodemetutari.Size = New System.Drawing.Size(64, 20)
        Me.txtodemetutari.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(3, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 20)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "TUTAR"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(123, 26)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(89, 20)
        Me.DateTimePicker1.TabIndex = 32
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(3, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 20)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "TARİH"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(3, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 20)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Yeni Ödeme Ekle"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.BurlyWood
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DataGridView1.ContextMenuStrip = Me.cmodemesil
        Me.DataGridView1.Location = New System.Drawing.Point(229, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 20
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(340, 218)
        Me.DataGridView1.TabIndex = 29
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "odemeid"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tarih"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tutar"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Açıklama"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'cmodemesil
        '
        Me.cmodemesil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeçiliÖdemeyiİptalEtToolStripMenuItem})
        Me.cmodemesil.Name = "cmodemesil"
        Me.cmodemesil.Size = New System.Drawing.Size(192, 26)
        '
        'SeçiliÖdemeyiİptalEtToolStripMenuItem
        '
        Me.SeçiliÖdemeyiİptalEtToolStripMenuItem.Name = "SeçiliÖdemeyiİptalEtToolStripMenuItem"
        Me.SeçiliÖdemeyiİptalEtToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.SeçiliÖdemeyiİptalEtToolStripMenuItem.Text = "Seçili Ödemeyi İptal Et"
        '
        'btnodeme
        '
        Me.btnodeme.BackColor = System.Drawing.Color.PeachPuff
        Me.btnodeme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnodeme.Enabled = False
        Me.btnodeme.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnodeme.Image = My.Resources.Resources.round_add_32x32
        Me.btnodeme.Location = New System.Drawing.Point(3, 178)
        Me.btnodeme.Name = "btnodeme"
        Me.btnodeme.Size = New System.Drawing.Size(209, 43)
        Me.btnodeme.TabIndex = 37
        Me.btnodeme.Text = "ÖDEME AL"
        Me.btnodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnodeme.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnodeme.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(264, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "ADRESİ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtadresi
        '
        Me.txtadresi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtadresi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtadresi.Location = New System.Drawing.Point(361, 34)
        Me.txtadresi.Name = "txtadresi"
        Me.txtadresi.Size = New System.Drawing.Size(219, 20)
        Me.txtadresi.TabIndex = 14
        '
        'lblogrencino
        '
        Me.lblogrencino.AutoSize = True
        Me.lblogrencino.Location = New System.Drawing.Point(261, 119)
        Me.lblogrencino.Name = "lblogrencino"
        Me.lblogrencino.Size = New System.Drawing.Size(45, 13)
        Me.lblogrencino.TabIndex = 32
        Me.lblogrencino.Text = "Label15"
        Me.lblogrencino.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(264, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 20)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "HİZMET ÜCRETİ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttoplamucret
        '
        Me.txttoplamucret.BackColor = System.Drawing.SystemColors.Window
        Me.txttoplamucret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttoplamucret.Location = New System.Drawing.Point(361, 56)
        Me.txttoplamucret.Name = "txttoplamucret"
        Me.txttoplamucret.ReadOnly = True
        Me.txttoplamucret.Size = New System.Drawing.Size(219, 20)
        Me.txttoplamucret.TabIndex = 34
        '
        'txttoplamalinan
        '
        Me.txttoplamalinan.BackColor = System.Drawing.SystemColors.Window
        Me.txttoplamalinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttoplamalinan.Location = New System.Drawing.Point(361, 77)
        Me.txttoplamalinan.Name = "txttoplamalinan"
        Me.txttoplamalinan.ReadOnly = True
        Me.txttoplamalinan.Size = New System.Drawing.Size(219, 20)
        Me.txttoplamalinan.TabIndex = 36
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(264, 77)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 20)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "TOPLAM ALINAN"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttoplamkalan
        '
        Me.txttoplamkalan.BackColor = System.Drawing.SystemColors.Window
        Me.txttoplamkalan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttoplamkalan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttoplamkalan.Location = New System.Drawing.Point(361, 98)
        Me.txttoplamkalan.Name = "txttoplamkalan"
        Me.txttoplamkalan.ReadOnly = True
        Me.txttoplamkalan.Size = New System.Drawing.Size(219, 20)
        Me.txttoplamkalan.TabIndex = 38
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(264, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 20)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "TOPLAM KALAN"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtvelisi
        '
        Me.txtvelisi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtvelisi.Location = New System.Drawing.Point(104, 98)
        Me.txtvelisi.Name = "txtvelisi"
        Me.txtvelisi.Size = New System.Drawing.Size(137, 20)
        Me.txtvelisi.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(3, 98)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "VELİSİ"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnyazdir
        '
        Me.btnyazdir.BackColor = System.Drawing.Color.PeachPuff
        Me.btnyazdir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyazdir.Enabled = False
        Me.btnyazdir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyazdir.Image = My.Resources.Resources.print_32x32
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnyazdir.Location = New System.Drawing.Point(586, 264)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(86, 57)
        Me.btnyazdir.TabIndex = 40
        Me.btnyazdir.Text = "RAPORLA"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyazdir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnyazdir.UseVisualStyleBackColor = False
        '
        'btnara
        '
        Me.btnara.BackColor = System.Drawing.Color.PeachPuff
        Me.btnara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnara.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnara.Image = My.Resources.Resources.lens_32x32
        Me.btnara.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnara.Location = New System.Drawing.Point(586, 201)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(86, 57)
        Me.btnara.TabIndex = 29
        Me.btnara.Text = "BUL"
        Me.btnara.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnara.UseVisualStyleBackColor = False
        '
        'btnsil
        '
        Me.btnsil.BackColor = System.Drawing.Color.PeachPuff
        Me.btnsil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsil.Image = My.Resources.Resources.trash_32x32
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnsil.Location = New System.Drawing.Point(586, 138)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(86, 57)
        Me.btnsil.TabIndex = 28
        Me.btnsil.Text = "SİL"
        Me.btnsil.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnsil.UseVisualStyleBackColor = False
        '
        'btnkaydet
        '
        Me.btnkaydet.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkaydet.Enabled = False
        Me.btnkaydet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkaydet.Image = My.Resources.Resources.save_32x32
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkaydet.Location = New System.Drawing.Point(586, 75)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(86, 57)
        Me.btnkaydet.TabIndex = 27
        Me.btnkaydet.Text = "KAYDET"
        Me.btnkaydet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkaydet.UseVisualStyleBackColor = False
        '
        'btnyeni
        '
        Me.btnyeni.BackColor = System.Drawing.Color.PeachPuff
        Me.btnyeni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyeni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnyeni.Image = My.Resources.Resources.user_32x32
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnyeni.Location = New System.Drawing.Point(586, 12)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(86, 57)
        Me.btnyeni.TabIndex = 26
        Me.btnyeni.Text = "YENİ"
        Me.btnyeni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnyeni.UseVisualStyleBackColor = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.Color.PeachPuff
        Me.btnkapat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnkapat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnkapat.Image = My.Resources.Resources.flag_32x32
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkapat.Location = New System.Drawing.Point(586, 331)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(86, 57)
        Me.btnkapat.TabIndex = 25
        Me.btnkapat.Text = "KAPAT"
        Me.btnkapat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnkapat.UseVisualStyleBackColor = False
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
        'frmogrenci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(904, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnyazdir)
        Me.Controls.Add(Me.txtvelisi)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txttoplamkalan)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txttoplamalinan)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txttoplamucret)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblogrencino)
        Me.Controls.Add(Me.btnara)
        Me.Controls.Add(Me.btnsil)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.txtadresi)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtvelitelefonu)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txttelefonu)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbsinifi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtsoyadi)
        Me.Controls.Add(Me.txtadi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmogrenci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Öğrenci Bilgi Giriş Ekranı"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmderssil.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmodemesil.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
