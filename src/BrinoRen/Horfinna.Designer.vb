Namespace BrinoRen
Partial Class Horfinna
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Horfinna))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.components = New System.ComponentModel.Container()
        Me.yAMSTUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnLeita = New System.Windows.Forms.Button()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.IONAFN = New System.Windows.Forms.TextBox()
        Me.IOKENN = New System.Windows.Forms.TextBox()
        Me.IOHEIMA = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.yAMRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblKennitalaogNafn = New System.Windows.Forms.Label()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.treeFjolsk = New System.Windows.Forms.TreeView()
        Me.yAMDAGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.label12 = New System.Windows.Forms.Label()
        Me.btnAddAnnall = New System.Windows.Forms.Button()
        Me.dataGrid2 = New System.Windows.Forms.DataGridView()
        Me.zATSIMI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zTEGUND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zATSILY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zATSIBR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zATSIST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnuSimi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolStripMnuBreyta = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMnuNy = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMnyEyda = New System.Windows.Forms.ToolStripMenuItem()
        Me.dataGrid3 = New System.Windows.Forms.DataGridView()
        Me.yAMTEXT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnBuid = New System.Windows.Forms.Button()
        Me.txtAnnall = New System.Windows.Forms.TextBox()
        Me.btnSimiEyda = New System.Windows.Forms.Button()
        Me.btnSimiAdd = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.dataGridLoggH = New System.Windows.Forms.DataGridView()
        Me.yALTEXT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALDAGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALSTTT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALSTUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.label31 = New System.Windows.Forms.Label()
        Me.mnuAfritaNafn = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAfrita = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAfritaLinu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAfritaKtolu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAfritaKtoluNafn = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtENyttNafn = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.txtENyKtala = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtEDagsBreytt = New System.Windows.Forms.TextBox()
        Me.txtEDagsAfdrif = New System.Windows.Forms.TextBox()
        Me.txtEAfdrif = New System.Windows.Forms.TextBox()
        Me.txtEKyn = New System.Windows.Forms.TextBox()
        Me.txtEFjolsk = New System.Windows.Forms.TextBox()
        Me.txtEHjusk = New System.Windows.Forms.TextBox()
        Me.txtEAldur = New System.Windows.Forms.TextBox()
        Me.txtEMaki = New System.Windows.Forms.TextBox()
        Me.txtESvfelag = New System.Windows.Forms.TextBox()
        Me.txtEHeimili = New System.Windows.Forms.TextBox()
        Me.label29 = New System.Windows.Forms.Label()
        Me.label27 = New System.Windows.Forms.Label()
        Me.label25 = New System.Windows.Forms.Label()
        Me.label24 = New System.Windows.Forms.Label()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label20 = New System.Windows.Forms.Label()
        Me.label19 = New System.Windows.Forms.Label()
        Me.label18 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.label30 = New System.Windows.Forms.Label()
        Me.groupBoxSimi = New System.Windows.Forms.GroupBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.cbogSimaTeg = New System.Windows.Forms.ComboBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.txtwNumer = New System.Windows.Forms.TextBox()
        Me.txtwLysing = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.LblPonr = New System.Windows.Forms.Label()
        Me.tabPage4 = New System.Windows.Forms.TabPage()
        Me.label32 = New System.Windows.Forms.Label()
        Me.MSG = New System.Windows.Forms.Label()
        Me.Bar = New System.Windows.Forms.ProgressBar()
        Me.dataGrid1 = New System.Windows.Forms.DataGridView()
        Me.wATKENNStrik = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATKENN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATNAFN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATHEIM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WATALDUR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wSimi = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.wANNALL = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.wATEINK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATFJSK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.groupBox1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        CType(Me.dataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuSimi.SuspendLayout()
        CType(Me.dataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridLoggH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuAfrita.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.groupBoxSimi.SuspendLayout()
        Me.tabPage4.SuspendLayout()
        CType(Me.dataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'yAMSTUS
        '
        Me.yAMSTUS.DataPropertyName = "xAMSTUS"
        Me.yAMSTUS.FillWeight = 20.0!
        Me.yAMSTUS.HeaderText = "Notandi"
        Me.yAMSTUS.MaxInputLength = 10
        Me.yAMSTUS.MinimumWidth = 9
        Me.yAMSTUS.Name = "yAMSTUS"
        Me.yAMSTUS.ReadOnly = True
        Me.yAMSTUS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yAMSTUS.ToolTipText = "Notandi sem skráði texta"
        Me.yAMSTUS.Width = 75
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.btnLeita)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.IONAFN)
        Me.groupBox1.Controls.Add(Me.IOKENN)
        Me.groupBox1.Controls.Add(Me.IOHEIMA)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.label6)
        Me.groupBox1.Location = New System.Drawing.Point(16, 16)
        Me.groupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox1.Size = New System.Drawing.Size(532, 60)
        Me.groupBox1.TabIndex = 191
        Me.groupBox1.TabStop = False
        '
        'btnLeita
        '
        Me.btnLeita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeita.Image = CType(resources.GetObject("btnLeita.Image"), System.Drawing.Image)
        Me.btnLeita.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLeita.Location = New System.Drawing.Point(410, 29)
        Me.btnLeita.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnLeita.Name = "btnLeita"
        Me.btnLeita.Size = New System.Drawing.Size(70, 25)
        Me.btnLeita.TabIndex = 5
        Me.btnLeita.Text = "Leita"
        Me.btnLeita.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLeita.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label4.Location = New System.Drawing.Point(81, 16)
        Me.label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(49, 13)
        Me.label4.TabIndex = 174
        Me.label4.Text = "Nafnaleit"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label7.Location = New System.Drawing.Point(130, 16)
        Me.label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(96, 13)
        Me.label7.TabIndex = 177
        Me.label7.Text = "(fornafn + eftirnafn)"
        '
        'IONAFN
        '
        Me.IONAFN.BackColor = System.Drawing.Color.White
        Me.IONAFN.Location = New System.Drawing.Point(83, 32)
        Me.IONAFN.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.IONAFN.MaxLength = 31
        Me.IONAFN.Name = "IONAFN"
        Me.IONAFN.Size = New System.Drawing.Size(182, 20)
        Me.IONAFN.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.IONAFN, "Aðalleit - Staðsetja eftir nafni, millinafni og eftirnafni")
        '
        'IOKENN
        '
        Me.IOKENN.BackColor = System.Drawing.Color.White
        Me.IOKENN.Location = New System.Drawing.Point(7, 32)
        Me.IOKENN.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.IOKENN.MaxLength = 10
        Me.IOKENN.Name = "IOKENN"
        Me.IOKENN.Size = New System.Drawing.Size(72, 20)
        Me.IOKENN.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.IOKENN, "Aðalleit  - Staðsetja eftir kennitölu eða hluta úr kennitölu")
        '
        'IOHEIMA
        '
        Me.IOHEIMA.BackColor = System.Drawing.Color.White
        Me.IOHEIMA.Location = New System.Drawing.Point(269, 32)
        Me.IOHEIMA.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.IOHEIMA.MaxLength = 21
        Me.IOHEIMA.Name = "IOHEIMA"
        Me.IOHEIMA.Size = New System.Drawing.Size(120, 20)
        Me.IOHEIMA.TabIndex = 3
        Me.toolTip1.SetToolTip(Me.IOHEIMA, "Aðalleit - Staðsetja eftir heimilisfangi")
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label1.Location = New System.Drawing.Point(4, 16)
        Me.label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(64, 13)
        Me.label1.TabIndex = 173
        Me.label1.Text = "Kennitöluleit"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label6.Location = New System.Drawing.Point(267, 16)
        Me.label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(82, 13)
        Me.label6.TabIndex = 175
        Me.label6.Text = "Heimilisfangaleit"
        '
        'yAMRRN1
        '
        Me.yAMRRN1.DataPropertyName = "xAMRRN1"
        Me.yAMRRN1.FillWeight = 25.0!
        Me.yAMRRN1.HeaderText = "RRN"
        Me.yAMRRN1.MaxInputLength = 5
        Me.yAMRRN1.MinimumWidth = 9
        Me.yAMRRN1.Name = "yAMRRN1"
        Me.yAMRRN1.ReadOnly = True
        Me.yAMRRN1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yAMRRN1.Visible = False
        Me.yAMRRN1.Width = 175
        '
        'lblKennitalaogNafn
        '
        Me.lblKennitalaogNafn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKennitalaogNafn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKennitalaogNafn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKennitalaogNafn.Location = New System.Drawing.Point(567, 61)
        Me.lblKennitalaogNafn.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblKennitalaogNafn.Name = "lblKennitalaogNafn"
        Me.lblKennitalaogNafn.Size = New System.Drawing.Size(420, 15)
        Me.lblKennitalaogNafn.TabIndex = 197
        Me.lblKennitalaogNafn.Text = "Hér kemur valinn aðili"
        Me.lblKennitalaogNafn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPage2
        '
        Me.tabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage2.Controls.Add(Me.treeFjolsk)
        Me.tabPage2.Location = New System.Drawing.Point(4, 22)
        Me.tabPage2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage2.Size = New System.Drawing.Size(418, 395)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Fjölskylda var"
        Me.tabPage2.ToolTipText = "Fjölskylda og fyrirtækjatengsl"
        '
        'treeFjolsk
        '
        Me.treeFjolsk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeFjolsk.BackColor = System.Drawing.SystemColors.Control
        Me.treeFjolsk.FullRowSelect = True
        Me.treeFjolsk.Location = New System.Drawing.Point(14, 18)
        Me.treeFjolsk.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.treeFjolsk.Name = "treeFjolsk"
        Me.treeFjolsk.Size = New System.Drawing.Size(384, 349)
        Me.treeFjolsk.TabIndex = 159
        Me.toolTip1.SetToolTip(Me.treeFjolsk, "Fjölskyldu- og fyrirtækjatengsl")
        '
        'yAMDAGS
        '
        Me.yAMDAGS.DataPropertyName = "xAMDAGS"
        Me.yAMDAGS.FillWeight = 20.0!
        Me.yAMDAGS.HeaderText = "Stofnað"
        Me.yAMDAGS.MaxInputLength = 8
        Me.yAMDAGS.MinimumWidth = 9
        Me.yAMDAGS.Name = "yAMDAGS"
        Me.yAMDAGS.ReadOnly = True
        Me.yAMDAGS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yAMDAGS.ToolTipText = "Dagsetning þegar skráð"
        Me.yAMDAGS.Width = 75
        '
        'label12
        '
        Me.label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.label12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label12.Location = New System.Drawing.Point(857, 16)
        Me.label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(130, 22)
        Me.label12.TabIndex = 198
        Me.label12.Text = "Horfinnaskrá"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.label12, "Hugbúnaður frá Dæmisoft ehf. Útgáfa 4.0 - september 2018.")
        '
        'btnAddAnnall
        '
        Me.btnAddAnnall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAnnall.Image = CType(resources.GetObject("btnAddAnnall.Image"), System.Drawing.Image)
        Me.btnAddAnnall.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnAddAnnall.Location = New System.Drawing.Point(326, 37)
        Me.btnAddAnnall.Name = "btnAddAnnall"
        Me.btnAddAnnall.Size = New System.Drawing.Size(74, 25)
        Me.btnAddAnnall.TabIndex = 163
        Me.btnAddAnnall.Text = "Stofna"
        Me.btnAddAnnall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnAddAnnall, "Smelltu hér til að stofna færslur í Annál")
        '
        'dataGrid2
        '
        Me.dataGrid2.AllowUserToAddRows = False
        Me.dataGrid2.AllowUserToDeleteRows = False
        Me.dataGrid2.AllowUserToResizeColumns = False
        Me.dataGrid2.AllowUserToResizeRows = False
        Me.dataGrid2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dataGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.zATSIMI, Me.zTEGUND, Me.zATSILY, Me.zATSIBR, Me.zATSIST, Me.zRRN1})
        Me.dataGrid2.ContextMenuStrip = Me.MnuSimi
        Me.dataGrid2.Location = New System.Drawing.Point(6, 7)
        Me.dataGrid2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGrid2.MultiSelect = False
        Me.dataGrid2.Name = "dataGrid2"
        Me.dataGrid2.ReadOnly = True
        Me.dataGrid2.RowHeadersVisible = False
        Me.dataGrid2.RowHeadersWidth = 72
        Me.dataGrid2.RowTemplate.Height = 24
        Me.dataGrid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGrid2.Size = New System.Drawing.Size(384, 214)
        Me.dataGrid2.TabIndex = 160
        Me.toolTip1.SetToolTip(Me.dataGrid2, "Hægri smella til að fá valmynd upp ")
        '
        'zATSIMI
        '
        Me.zATSIMI.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.zATSIMI.DataPropertyName = "yATSIMI"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.zATSIMI.DefaultCellStyle = DataGridViewCellStyle1
        Me.zATSIMI.FillWeight = 25.0!
        Me.zATSIMI.HeaderText = "Númer"
        Me.zATSIMI.MaxInputLength = 15
        Me.zATSIMI.MinimumWidth = 9
        Me.zATSIMI.Name = "zATSIMI"
        Me.zATSIMI.ReadOnly = True
        Me.zATSIMI.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zATSIMI.ToolTipText = "Símanúmer eða númer netfangs"
        Me.zATSIMI.Width = 140
        '
        'zTEGUND
        '
        Me.zTEGUND.DataPropertyName = "yTEGUND"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.zTEGUND.DefaultCellStyle = DataGridViewCellStyle3
        Me.zTEGUND.FillWeight = 50.0!
        Me.zTEGUND.HeaderText = "Tegund"
        Me.zTEGUND.MaxInputLength = 8
        Me.zTEGUND.MinimumWidth = 9
        Me.zTEGUND.Name = "zTEGUND"
        Me.zTEGUND.ReadOnly = True
        Me.zTEGUND.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zTEGUND.ToolTipText = "Tegund símaskrárfærslu"
        Me.zTEGUND.Width = 90
        '
        'zATSILY
        '
        Me.zATSILY.DataPropertyName = "yATSILY"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.zATSILY.DefaultCellStyle = DataGridViewCellStyle4
        Me.zATSILY.HeaderText = "Lýsing / netfang"
        Me.zATSILY.MaxInputLength = 40
        Me.zATSILY.MinimumWidth = 9
        Me.zATSILY.Name = "zATSILY"
        Me.zATSILY.ReadOnly = True
        Me.zATSILY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zATSILY.ToolTipText = "Lýsing á símanúmerafærslu eða netfang"
        Me.zATSILY.Width = 400
        '
        'zATSIBR
        '
        Me.zATSIBR.DataPropertyName = "yATSIBR"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.zATSIBR.DefaultCellStyle = DataGridViewCellStyle5
        Me.zATSIBR.FillWeight = 50.0!
        Me.zATSIBR.HeaderText = "Dags.br"
        Me.zATSIBR.MaxInputLength = 8
        Me.zATSIBR.MinimumWidth = 50
        Me.zATSIBR.Name = "zATSIBR"
        Me.zATSIBR.ReadOnly = True
        Me.zATSIBR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zATSIBR.ToolTipText = "Stofn eða breytingadagur"
        Me.zATSIBR.Width = 175
        '
        'zATSIST
        '
        Me.zATSIST.DataPropertyName = "yATSIST"
        Me.zATSIST.HeaderText = "Tegkódi"
        Me.zATSIST.MinimumWidth = 9
        Me.zATSIST.Name = "zATSIST"
        Me.zATSIST.ReadOnly = True
        Me.zATSIST.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zATSIST.Visible = False
        Me.zATSIST.Width = 175
        '
        'zRRN1
        '
        Me.zRRN1.DataPropertyName = "yRRN1"
        Me.zRRN1.FillWeight = 25.0!
        Me.zRRN1.HeaderText = "RRN"
        Me.zRRN1.MaxInputLength = 5
        Me.zRRN1.MinimumWidth = 9
        Me.zRRN1.Name = "zRRN1"
        Me.zRRN1.ReadOnly = True
        Me.zRRN1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zRRN1.Visible = False
        Me.zRRN1.Width = 175
        '
        'MnuSimi
        '
        Me.MnuSimi.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.MnuSimi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripMnuBreyta, Me.toolStripMnuNy, Me.toolStripMnyEyda})
        Me.MnuSimi.Name = "MnuPonr"
        Me.MnuSimi.Size = New System.Drawing.Size(144, 70)
        Me.MnuSimi.Text = "Viðhald"
        '
        'toolStripMnuBreyta
        '
        Me.toolStripMnuBreyta.Name = "toolStripMnuBreyta"
        Me.toolStripMnuBreyta.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnuBreyta.Text = "Breyta færslu"
        '
        'toolStripMnuNy
        '
        Me.toolStripMnuNy.Name = "toolStripMnuNy"
        Me.toolStripMnuNy.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnuNy.Text = "Ný færsla"
        '
        'toolStripMnyEyda
        '
        Me.toolStripMnyEyda.Name = "toolStripMnyEyda"
        Me.toolStripMnyEyda.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnyEyda.Text = "Eyða færslu"
        '
        'dataGrid3
        '
        Me.dataGrid3.AllowUserToAddRows = False
        Me.dataGrid3.AllowUserToDeleteRows = False
        Me.dataGrid3.AllowUserToResizeColumns = False
        Me.dataGrid3.AllowUserToResizeRows = False
        Me.dataGrid3.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dataGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.yAMTEXT, Me.yAMDAGS, Me.yAMSTUS, Me.yAMRRN1})
        Me.dataGrid3.Location = New System.Drawing.Point(10, 66)
        Me.dataGrid3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGrid3.Name = "dataGrid3"
        Me.dataGrid3.ReadOnly = True
        Me.dataGrid3.RowHeadersVisible = False
        Me.dataGrid3.RowHeadersWidth = 72
        Me.dataGrid3.RowTemplate.Height = 24
        Me.dataGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGrid3.Size = New System.Drawing.Size(390, 171)
        Me.dataGrid3.TabIndex = 161
        Me.toolTip1.SetToolTip(Me.dataGrid3, "Annáll inniheldur skráða sögu á kennitölu aðila")
        '
        'yAMTEXT
        '
        Me.yAMTEXT.DataPropertyName = "xAMTEXT"
        Me.yAMTEXT.FillWeight = 60.0!
        Me.yAMTEXT.HeaderText = "Texti"
        Me.yAMTEXT.MaxInputLength = 50
        Me.yAMTEXT.MinimumWidth = 9
        Me.yAMTEXT.Name = "yAMTEXT"
        Me.yAMTEXT.ReadOnly = True
        Me.yAMTEXT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.yAMTEXT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yAMTEXT.ToolTipText = "Annálstexti"
        Me.yAMTEXT.Width = 450
        '
        'btnBuid
        '
        Me.btnBuid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuid.Image = CType(resources.GetObject("btnBuid.Image"), System.Drawing.Image)
        Me.btnBuid.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnBuid.Location = New System.Drawing.Point(899, 516)
        Me.btnBuid.Name = "btnBuid"
        Me.btnBuid.Size = New System.Drawing.Size(85, 25)
        Me.btnBuid.TabIndex = 192
        Me.btnBuid.Text = "Til baka"
        Me.btnBuid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnBuid, "Hætta í forriti")
        Me.btnBuid.UseVisualStyleBackColor = True
        '
        'txtAnnall
        '
        Me.txtAnnall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnnall.Location = New System.Drawing.Point(10, 41)
        Me.txtAnnall.MaxLength = 50
        Me.txtAnnall.Name = "txtAnnall"
        Me.txtAnnall.Size = New System.Drawing.Size(311, 20)
        Me.txtAnnall.TabIndex = 162
        Me.toolTip1.SetToolTip(Me.txtAnnall, "Hér er hægt að skrá texta til að fastsetja á kennitöluna")
        '
        'btnSimiEyda
        '
        Me.btnSimiEyda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimiEyda.Image = CType(resources.GetObject("btnSimiEyda.Image"), System.Drawing.Image)
        Me.btnSimiEyda.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSimiEyda.Location = New System.Drawing.Point(33, 112)
        Me.btnSimiEyda.Name = "btnSimiEyda"
        Me.btnSimiEyda.Size = New System.Drawing.Size(72, 25)
        Me.btnSimiEyda.TabIndex = 23
        Me.btnSimiEyda.Text = "Eyða"
        Me.btnSimiEyda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnSimiEyda, "Smelltu hér til að eyða valinni línu")
        Me.btnSimiEyda.Visible = False
        '
        'btnSimiAdd
        '
        Me.btnSimiAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimiAdd.Image = CType(resources.GetObject("btnSimiAdd.Image"), System.Drawing.Image)
        Me.btnSimiAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSimiAdd.Location = New System.Drawing.Point(21, 113)
        Me.btnSimiAdd.Name = "btnSimiAdd"
        Me.btnSimiAdd.Size = New System.Drawing.Size(74, 24)
        Me.btnSimiAdd.TabIndex = 18
        Me.btnSimiAdd.Text = "Stofna"
        Me.btnSimiAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnSimiAdd, "Smelltu hér til að stofna færslu")
        Me.btnSimiAdd.Visible = False
        '
        'btnChange
        '
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Image = CType(resources.GetObject("btnChange.Image"), System.Drawing.Image)
        Me.btnChange.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnChange.Location = New System.Drawing.Point(18, 113)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(72, 24)
        Me.btnChange.TabIndex = 19
        Me.btnChange.Text = "&Breyta"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnChange, "Smelltu hér til að breyta færslu")
        Me.btnChange.Visible = False
        '
        'dataGridLoggH
        '
        Me.dataGridLoggH.AllowUserToAddRows = False
        Me.dataGridLoggH.AllowUserToDeleteRows = False
        Me.dataGridLoggH.AllowUserToResizeRows = False
        Me.dataGridLoggH.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridLoggH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dataGridLoggH.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridLoggH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.yALTEXT, Me.yALDAGS, Me.yALSTTT, Me.yALSTUS, Me.yALRRN1})
        Me.dataGridLoggH.Location = New System.Drawing.Point(10, 271)
        Me.dataGridLoggH.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGridLoggH.Name = "dataGridLoggH"
        Me.dataGridLoggH.ReadOnly = True
        Me.dataGridLoggH.RowHeadersVisible = False
        Me.dataGridLoggH.RowHeadersWidth = 72
        Me.dataGridLoggH.RowTemplate.Height = 24
        Me.dataGridLoggH.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridLoggH.Size = New System.Drawing.Size(390, 113)
        Me.dataGridLoggH.TabIndex = 183
        Me.toolTip1.SetToolTip(Me.dataGridLoggH, "Loggskrá sem sýnir hverjir hafa skoðað þennan aðila")
        '
        'yALTEXT
        '
        Me.yALTEXT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.yALTEXT.DataPropertyName = "xALTEXT"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.yALTEXT.DefaultCellStyle = DataGridViewCellStyle18
        Me.yALTEXT.FillWeight = 60.0!
        Me.yALTEXT.HeaderText = "Skýring"
        Me.yALTEXT.MaxInputLength = 30
        Me.yALTEXT.MinimumWidth = 9
        Me.yALTEXT.Name = "yALTEXT"
        Me.yALTEXT.ReadOnly = True
        Me.yALTEXT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.yALTEXT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yALTEXT.ToolTipText = "Annálstexti"
        '
        'yALDAGS
        '
        Me.yALDAGS.DataPropertyName = "xALDAGS"
        Me.yALDAGS.FillWeight = 20.0!
        Me.yALDAGS.HeaderText = "Stofnað"
        Me.yALDAGS.MaxInputLength = 8
        Me.yALDAGS.MinimumWidth = 9
        Me.yALDAGS.Name = "yALDAGS"
        Me.yALDAGS.ReadOnly = True
        Me.yALDAGS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yALDAGS.ToolTipText = "Dagsetning þegar skráð"
        Me.yALDAGS.Width = 70
        '
        'yALSTTT
        '
        Me.yALSTTT.DataPropertyName = "xALSTTT"
        Me.yALSTTT.FillWeight = 65.0!
        Me.yALSTTT.HeaderText = "Klukkan"
        Me.yALSTTT.MinimumWidth = 9
        Me.yALSTTT.Name = "yALSTTT"
        Me.yALSTTT.ReadOnly = True
        Me.yALSTTT.Width = 65
        '
        'yALSTUS
        '
        Me.yALSTUS.DataPropertyName = "xALSTUS"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.yALSTUS.DefaultCellStyle = DataGridViewCellStyle16
        Me.yALSTUS.FillWeight = 20.0!
        Me.yALSTUS.HeaderText = "Notandi"
        Me.yALSTUS.MaxInputLength = 20
        Me.yALSTUS.MinimumWidth = 9
        Me.yALSTUS.Name = "yALSTUS"
        Me.yALSTUS.ReadOnly = True
        Me.yALSTUS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yALSTUS.ToolTipText = "Notandi sem skráði texta"
        Me.yALSTUS.Width = 175
        '
        'yALRRN1
        '
        Me.yALRRN1.DataPropertyName = "xALRRN1"
        Me.yALRRN1.FillWeight = 25.0!
        Me.yALRRN1.HeaderText = "RRN"
        Me.yALRRN1.MaxInputLength = 5
        Me.yALRRN1.MinimumWidth = 9
        Me.yALRRN1.Name = "yALRRN1"
        Me.yALRRN1.ReadOnly = True
        Me.yALRRN1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.yALRRN1.Visible = False
        Me.yALRRN1.Width = 175
        '
        'label31
        '
        Me.label31.AutoSize = True
        Me.label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label31.Location = New System.Drawing.Point(8, 24)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(142, 13)
        Me.label31.TabIndex = 164
        Me.label31.Text = "Skrá texta til að setja í Annál"
        Me.label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'mnuAfritaNafn
        '
        Me.mnuAfritaNafn.Name = "mnuAfritaNafn"
        Me.mnuAfritaNafn.Size = New System.Drawing.Size(200, 22)
        Me.mnuAfritaNafn.Text = "Afrita nafn"
        '
        'MnuAfrita
        '
        Me.MnuAfrita.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.MnuAfrita.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAfritaLinu, Me.MnuAfritaKtolu, Me.mnuAfritaNafn, Me.mnuAfritaKtoluNafn})
        Me.MnuAfrita.Name = "MnuAfrita"
        Me.MnuAfrita.Size = New System.Drawing.Size(201, 92)
        '
        'MnuAfritaLinu
        '
        Me.MnuAfritaLinu.Name = "MnuAfritaLinu"
        Me.MnuAfritaLinu.Size = New System.Drawing.Size(200, 22)
        Me.MnuAfritaLinu.Text = "Afrita línu"
        '
        'MnuAfritaKtolu
        '
        Me.MnuAfritaKtolu.Name = "MnuAfritaKtolu"
        Me.MnuAfritaKtolu.Size = New System.Drawing.Size(200, 22)
        Me.MnuAfritaKtolu.Text = "Afrita kennitölu"
        '
        'mnuAfritaKtoluNafn
        '
        Me.mnuAfritaKtoluNafn.Name = "mnuAfritaKtoluNafn"
        Me.mnuAfritaKtoluNafn.Size = New System.Drawing.Size(200, 22)
        Me.mnuAfritaKtoluNafn.Text = "Afrita kennitölu og nafn"
        '
        'tabPage1
        '
        Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage1.Controls.Add(Me.groupBox3)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage1.Size = New System.Drawing.Size(418, 395)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Aðili"
        Me.tabPage1.ToolTipText = "Upplýsingar um valinn aðila"
        '
        'groupBox3
        '
        Me.groupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.groupBox3.Controls.Add(Me.txtENyttNafn)
        Me.groupBox3.Controls.Add(Me.label5)
        Me.groupBox3.Controls.Add(Me.txtENyKtala)
        Me.groupBox3.Controls.Add(Me.label2)
        Me.groupBox3.Controls.Add(Me.txtEDagsBreytt)
        Me.groupBox3.Controls.Add(Me.txtEDagsAfdrif)
        Me.groupBox3.Controls.Add(Me.txtEAfdrif)
        Me.groupBox3.Controls.Add(Me.txtEKyn)
        Me.groupBox3.Controls.Add(Me.txtEFjolsk)
        Me.groupBox3.Controls.Add(Me.txtEHjusk)
        Me.groupBox3.Controls.Add(Me.txtEAldur)
        Me.groupBox3.Controls.Add(Me.txtEMaki)
        Me.groupBox3.Controls.Add(Me.txtESvfelag)
        Me.groupBox3.Controls.Add(Me.txtEHeimili)
        Me.groupBox3.Controls.Add(Me.label29)
        Me.groupBox3.Controls.Add(Me.label27)
        Me.groupBox3.Controls.Add(Me.label25)
        Me.groupBox3.Controls.Add(Me.label24)
        Me.groupBox3.Controls.Add(Me.label21)
        Me.groupBox3.Controls.Add(Me.label20)
        Me.groupBox3.Controls.Add(Me.label19)
        Me.groupBox3.Controls.Add(Me.label18)
        Me.groupBox3.Controls.Add(Me.label9)
        Me.groupBox3.Controls.Add(Me.label10)
        Me.groupBox3.Location = New System.Drawing.Point(6, 3)
        Me.groupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox3.Size = New System.Drawing.Size(410, 369)
        Me.groupBox3.TabIndex = 13
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Einstaklingur"
        '
        'txtENyttNafn
        '
        Me.txtENyttNafn.BackColor = System.Drawing.SystemColors.Control
        Me.txtENyttNafn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtENyttNafn.Location = New System.Drawing.Point(131, 229)
        Me.txtENyttNafn.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtENyttNafn.Name = "txtENyttNafn"
        Me.txtENyttNafn.Size = New System.Drawing.Size(234, 20)
        Me.txtENyttNafn.TabIndex = 62
        Me.txtENyttNafn.TabStop = False
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label5.Location = New System.Drawing.Point(129, 214)
        Me.label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(74, 13)
        Me.label5.TabIndex = 61
        Me.label5.Text = "Nýtt nafn varð"
        '
        'txtENyKtala
        '
        Me.txtENyKtala.BackColor = System.Drawing.SystemColors.Control
        Me.txtENyKtala.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtENyKtala.Location = New System.Drawing.Point(16, 229)
        Me.txtENyKtala.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtENyKtala.Name = "txtENyKtala"
        Me.txtENyKtala.Size = New System.Drawing.Size(92, 20)
        Me.txtENyKtala.TabIndex = 60
        Me.txtENyKtala.TabStop = False
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label2.Location = New System.Drawing.Point(14, 214)
        Me.label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(75, 13)
        Me.label2.TabIndex = 59
        Me.label2.Text = "Kennitala varð"
        '
        'txtEDagsBreytt
        '
        Me.txtEDagsBreytt.BackColor = System.Drawing.SystemColors.Control
        Me.txtEDagsBreytt.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEDagsBreytt.Location = New System.Drawing.Point(17, 320)
        Me.txtEDagsBreytt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEDagsBreytt.Name = "txtEDagsBreytt"
        Me.txtEDagsBreytt.Size = New System.Drawing.Size(92, 20)
        Me.txtEDagsBreytt.TabIndex = 57
        Me.txtEDagsBreytt.TabStop = False
        '
        'txtEDagsAfdrif
        '
        Me.txtEDagsAfdrif.BackColor = System.Drawing.SystemColors.Control
        Me.txtEDagsAfdrif.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEDagsAfdrif.Location = New System.Drawing.Point(131, 275)
        Me.txtEDagsAfdrif.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEDagsAfdrif.Name = "txtEDagsAfdrif"
        Me.txtEDagsAfdrif.Size = New System.Drawing.Size(92, 20)
        Me.txtEDagsAfdrif.TabIndex = 55
        Me.txtEDagsAfdrif.TabStop = False
        '
        'txtEAfdrif
        '
        Me.txtEAfdrif.BackColor = System.Drawing.SystemColors.Control
        Me.txtEAfdrif.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEAfdrif.Location = New System.Drawing.Point(18, 275)
        Me.txtEAfdrif.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEAfdrif.Name = "txtEAfdrif"
        Me.txtEAfdrif.Size = New System.Drawing.Size(92, 20)
        Me.txtEAfdrif.TabIndex = 54
        Me.txtEAfdrif.TabStop = False
        '
        'txtEKyn
        '
        Me.txtEKyn.BackColor = System.Drawing.SystemColors.Control
        Me.txtEKyn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEKyn.Location = New System.Drawing.Point(203, 35)
        Me.txtEKyn.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEKyn.Name = "txtEKyn"
        Me.txtEKyn.Size = New System.Drawing.Size(161, 20)
        Me.txtEKyn.TabIndex = 7
        Me.txtEKyn.TabStop = False
        '
        'txtEFjolsk
        '
        Me.txtEFjolsk.BackColor = System.Drawing.SystemColors.Control
        Me.txtEFjolsk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEFjolsk.Location = New System.Drawing.Point(13, 186)
        Me.txtEFjolsk.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEFjolsk.Name = "txtEFjolsk"
        Me.txtEFjolsk.Size = New System.Drawing.Size(282, 20)
        Me.txtEFjolsk.TabIndex = 49
        Me.txtEFjolsk.TabStop = False
        '
        'txtEHjusk
        '
        Me.txtEHjusk.BackColor = System.Drawing.SystemColors.Control
        Me.txtEHjusk.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEHjusk.Location = New System.Drawing.Point(13, 112)
        Me.txtEHjusk.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEHjusk.Name = "txtEHjusk"
        Me.txtEHjusk.Size = New System.Drawing.Size(282, 20)
        Me.txtEHjusk.TabIndex = 48
        Me.txtEHjusk.TabStop = False
        '
        'txtEAldur
        '
        Me.txtEAldur.BackColor = System.Drawing.SystemColors.Control
        Me.txtEAldur.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEAldur.Location = New System.Drawing.Point(368, 35)
        Me.txtEAldur.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEAldur.Name = "txtEAldur"
        Me.txtEAldur.Size = New System.Drawing.Size(30, 20)
        Me.txtEAldur.TabIndex = 8
        Me.txtEAldur.TabStop = False
        Me.txtEAldur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEMaki
        '
        Me.txtEMaki.BackColor = System.Drawing.SystemColors.Control
        Me.txtEMaki.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEMaki.Location = New System.Drawing.Point(13, 148)
        Me.txtEMaki.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEMaki.Name = "txtEMaki"
        Me.txtEMaki.Size = New System.Drawing.Size(282, 20)
        Me.txtEMaki.TabIndex = 42
        Me.txtEMaki.TabStop = False
        '
        'txtESvfelag
        '
        Me.txtESvfelag.BackColor = System.Drawing.SystemColors.Control
        Me.txtESvfelag.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtESvfelag.Location = New System.Drawing.Point(12, 71)
        Me.txtESvfelag.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtESvfelag.Name = "txtESvfelag"
        Me.txtESvfelag.Size = New System.Drawing.Size(162, 20)
        Me.txtESvfelag.TabIndex = 10
        Me.txtESvfelag.TabStop = False
        '
        'txtEHeimili
        '
        Me.txtEHeimili.BackColor = System.Drawing.SystemColors.Control
        Me.txtEHeimili.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEHeimili.Location = New System.Drawing.Point(12, 35)
        Me.txtEHeimili.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEHeimili.Name = "txtEHeimili"
        Me.txtEHeimili.Size = New System.Drawing.Size(186, 20)
        Me.txtEHeimili.TabIndex = 6
        Me.txtEHeimili.TabStop = False
        '
        'label29
        '
        Me.label29.AutoSize = True
        Me.label29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label29.Location = New System.Drawing.Point(10, 19)
        Me.label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label29.Name = "label29"
        Me.label29.Size = New System.Drawing.Size(37, 13)
        Me.label29.TabIndex = 35
        Me.label29.Text = "Heimili"
        '
        'label27
        '
        Me.label27.AutoSize = True
        Me.label27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label27.Location = New System.Drawing.Point(15, 304)
        Me.label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(104, 13)
        Me.label27.TabIndex = 33
        Me.label27.Text = "Keyrt inn í Þjóðarsýn"
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label25.Location = New System.Drawing.Point(129, 259)
        Me.label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label25.Name = "label25"
        Me.label25.Size = New System.Drawing.Size(93, 13)
        Me.label25.TabIndex = 31
        Me.label25.Text = "Dagsetning afdrifa"
        '
        'label24
        '
        Me.label24.AutoSize = True
        Me.label24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label24.Location = New System.Drawing.Point(16, 259)
        Me.label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label24.Name = "label24"
        Me.label24.Size = New System.Drawing.Size(31, 13)
        Me.label24.TabIndex = 30
        Me.label24.Text = "Afdrif"
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label21.Location = New System.Drawing.Point(10, 132)
        Me.label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(48, 13)
        Me.label21.TabIndex = 27
        Me.label21.Text = "Maki var"
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label20.Location = New System.Drawing.Point(10, 170)
        Me.label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(82, 13)
        Me.label20.TabIndex = 26
        Me.label20.Text = "Fjölskyldunúmer"
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label19.Location = New System.Drawing.Point(10, 96)
        Me.label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(99, 13)
        Me.label19.TabIndex = 25
        Me.label19.Text = "Hjúskaparstaða var"
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label18.Location = New System.Drawing.Point(205, 19)
        Me.label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(25, 13)
        Me.label18.TabIndex = 24
        Me.label18.Text = "Kyn"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label9.Location = New System.Drawing.Point(366, 19)
        Me.label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(31, 13)
        Me.label9.TabIndex = 16
        Me.label9.Text = "Aldur"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label10.Location = New System.Drawing.Point(14, 55)
        Me.label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(63, 13)
        Me.label10.TabIndex = 15
        Me.label10.Text = "Sveitarfélag"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label8.Location = New System.Drawing.Point(9, 8)
        Me.label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(315, 13)
        Me.label8.TabIndex = 178
        Me.label8.Text = "ATH: Allir notendur Þjóðarsýnar í ykkar umhverfi sjá Annálsfærslur !"
        '
        'tabControl1
        '
        Me.tabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Controls.Add(Me.tabPage4)
        Me.tabControl1.Enabled = False
        Me.tabControl1.Location = New System.Drawing.Point(564, 83)
        Me.tabControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(426, 421)
        Me.tabControl1.TabIndex = 193
        '
        'tabPage3
        '
        Me.tabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage3.Controls.Add(Me.label30)
        Me.tabPage3.Controls.Add(Me.groupBoxSimi)
        Me.tabPage3.Controls.Add(Me.dataGrid2)
        Me.tabPage3.Location = New System.Drawing.Point(4, 22)
        Me.tabPage3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(418, 395)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "Símar og netföng voru"
        Me.tabPage3.ToolTipText = "Símar og netföng á bakvið valinn aðila"
        '
        'label30
        '
        Me.label30.AutoSize = True
        Me.label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label30.Location = New System.Drawing.Point(257, 223)
        Me.label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label30.Name = "label30"
        Me.label30.Size = New System.Drawing.Size(152, 13)
        Me.label30.TabIndex = 182
        Me.label30.Text = "Hægri smella til að fá valmynd !"
        '
        'groupBoxSimi
        '
        Me.groupBoxSimi.Controls.Add(Me.label13)
        Me.groupBoxSimi.Controls.Add(Me.cbogSimaTeg)
        Me.groupBoxSimi.Controls.Add(Me.btnSimiEyda)
        Me.groupBoxSimi.Controls.Add(Me.btnSimiAdd)
        Me.groupBoxSimi.Controls.Add(Me.btnChange)
        Me.groupBoxSimi.Controls.Add(Me.btnDelete)
        Me.groupBoxSimi.Controls.Add(Me.txtwNumer)
        Me.groupBoxSimi.Controls.Add(Me.txtwLysing)
        Me.groupBoxSimi.Controls.Add(Me.label3)
        Me.groupBoxSimi.Controls.Add(Me.LblPonr)
        Me.groupBoxSimi.Location = New System.Drawing.Point(6, 238)
        Me.groupBoxSimi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBoxSimi.Name = "groupBoxSimi"
        Me.groupBoxSimi.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBoxSimi.Size = New System.Drawing.Size(384, 147)
        Me.groupBoxSimi.TabIndex = 161
        Me.groupBoxSimi.TabStop = False
        Me.groupBoxSimi.Text = "Breyta símafærslu"
        Me.groupBoxSimi.Visible = False
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label13.Location = New System.Drawing.Point(134, 22)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(44, 13)
        Me.label13.TabIndex = 25
        Me.label13.Text = "Tegund"
        Me.label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbogSimaTeg
        '
        Me.cbogSimaTeg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbogSimaTeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbogSimaTeg.FormattingEnabled = True
        Me.cbogSimaTeg.Location = New System.Drawing.Point(136, 39)
        Me.cbogSimaTeg.Name = "cbogSimaTeg"
        Me.cbogSimaTeg.Size = New System.Drawing.Size(150, 21)
        Me.cbogSimaTeg.Sorted = True
        Me.cbogSimaTeg.TabIndex = 24
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnDelete.Location = New System.Drawing.Point(333, 375)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 24)
        Me.btnDelete.TabIndex = 20
        Me.btnDelete.Text = "Eyða"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Visible = False
        '
        'txtwNumer
        '
        Me.txtwNumer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwNumer.Location = New System.Drawing.Point(18, 39)
        Me.txtwNumer.MaxLength = 15
        Me.txtwNumer.Name = "txtwNumer"
        Me.txtwNumer.Size = New System.Drawing.Size(102, 20)
        Me.txtwNumer.TabIndex = 16
        '
        'txtwLysing
        '
        Me.txtwLysing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwLysing.Location = New System.Drawing.Point(18, 80)
        Me.txtwLysing.MaxLength = 40
        Me.txtwLysing.Name = "txtwLysing"
        Me.txtwLysing.Size = New System.Drawing.Size(268, 20)
        Me.txtwLysing.TabIndex = 17
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label3.Location = New System.Drawing.Point(18, 63)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(37, 13)
        Me.label3.TabIndex = 22
        Me.label3.Text = "Lýsing"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPonr
        '
        Me.LblPonr.AutoSize = True
        Me.LblPonr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPonr.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LblPonr.Location = New System.Drawing.Point(18, 22)
        Me.LblPonr.Name = "LblPonr"
        Me.LblPonr.Size = New System.Drawing.Size(38, 13)
        Me.LblPonr.TabIndex = 21
        Me.LblPonr.Text = "Númer"
        Me.LblPonr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabPage4
        '
        Me.tabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage4.Controls.Add(Me.dataGridLoggH)
        Me.tabPage4.Controls.Add(Me.label32)
        Me.tabPage4.Controls.Add(Me.label8)
        Me.tabPage4.Controls.Add(Me.label31)
        Me.tabPage4.Controls.Add(Me.btnAddAnnall)
        Me.tabPage4.Controls.Add(Me.txtAnnall)
        Me.tabPage4.Controls.Add(Me.dataGrid3)
        Me.tabPage4.Location = New System.Drawing.Point(4, 22)
        Me.tabPage4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage4.Name = "tabPage4"
        Me.tabPage4.Size = New System.Drawing.Size(418, 395)
        Me.tabPage4.TabIndex = 3
        Me.tabPage4.Text = "Annáll"
        Me.tabPage4.ToolTipText = "Annáll - Skráð saga á bakvið aðila"
        '
        'label32
        '
        Me.label32.AutoSize = True
        Me.label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label32.Location = New System.Drawing.Point(8, 254)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(156, 13)
        Me.label32.TabIndex = 182
        Me.label32.Text = "Loggskrá kennitölu (nýjast efst):"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MSG
        '
        Me.MSG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MSG.BackColor = System.Drawing.SystemColors.Control
        Me.MSG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSG.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MSG.Location = New System.Drawing.Point(16, 521)
        Me.MSG.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MSG.Name = "MSG"
        Me.MSG.Size = New System.Drawing.Size(533, 15)
        Me.MSG.TabIndex = 195
        Me.MSG.Text = "Sláðu inn kennitölu eða leitaðu eftir nafni eða heimili og tvísmelltu á þá línu s" &
    "em þú vilt skoða !"
        '
        'Bar
        '
        Me.Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bar.Location = New System.Drawing.Point(16, 506)
        Me.Bar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(532, 6)
        Me.Bar.TabIndex = 196
        '
        'dataGrid1
        '
        Me.dataGrid1.AllowUserToAddRows = False
        Me.dataGrid1.AllowUserToDeleteRows = False
        Me.dataGrid1.AllowUserToResizeColumns = False
        Me.dataGrid1.AllowUserToResizeRows = False
        Me.dataGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dataGrid1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.142858!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wATKENNStrik, Me.wATKENN, Me.wATNAFN, Me.wATHEIM, Me.WATALDUR, Me.wSimi, Me.wANNALL, Me.wATEINK, Me.wATFJSK, Me.wRRN1})
        Me.dataGrid1.ContextMenuStrip = Me.MnuAfrita
        Me.dataGrid1.Location = New System.Drawing.Point(16, 83)
        Me.dataGrid1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGrid1.MultiSelect = False
        Me.dataGrid1.Name = "dataGrid1"
        Me.dataGrid1.ReadOnly = True
        Me.dataGrid1.RowHeadersVisible = False
        Me.dataGrid1.RowHeadersWidth = 72
        Me.dataGrid1.RowTemplate.Height = 24
        Me.dataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGrid1.Size = New System.Drawing.Size(532, 421)
        Me.dataGrid1.TabIndex = 194
        '
        'wATKENNStrik
        '
        Me.wATKENNStrik.DataPropertyName = "xATKennStrik"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.wATKENNStrik.DefaultCellStyle = DataGridViewCellStyle8
        Me.wATKENNStrik.FillWeight = 25.0!
        Me.wATKENNStrik.HeaderText = "Kennitala"
        Me.wATKENNStrik.MaxInputLength = 10
        Me.wATKENNStrik.MinimumWidth = 9
        Me.wATKENNStrik.Name = "wATKENNStrik"
        Me.wATKENNStrik.ReadOnly = True
        Me.wATKENNStrik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATKENNStrik.Width = 80
        '
        'wATKENN
        '
        Me.wATKENN.DataPropertyName = "xATKENN"
        Me.wATKENN.FillWeight = 25.0!
        Me.wATKENN.HeaderText = "Kennitala"
        Me.wATKENN.MaxInputLength = 10
        Me.wATKENN.MinimumWidth = 9
        Me.wATKENN.Name = "wATKENN"
        Me.wATKENN.ReadOnly = True
        Me.wATKENN.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.wATKENN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATKENN.Visible = False
        Me.wATKENN.Width = 80
        '
        'wATNAFN
        '
        Me.wATNAFN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.wATNAFN.DataPropertyName = "XATNAFN"
        Me.wATNAFN.FillWeight = 25.0!
        Me.wATNAFN.HeaderText = "Nafn"
        Me.wATNAFN.MaxInputLength = 31
        Me.wATNAFN.MinimumWidth = 9
        Me.wATNAFN.Name = "wATNAFN"
        Me.wATNAFN.ReadOnly = True
        Me.wATNAFN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'wATHEIM
        '
        Me.wATHEIM.DataPropertyName = "XATHEIM"
        Me.wATHEIM.HeaderText = "Heimili"
        Me.wATHEIM.MaxInputLength = 21
        Me.wATHEIM.MinimumWidth = 9
        Me.wATHEIM.Name = "wATHEIM"
        Me.wATHEIM.ReadOnly = True
        Me.wATHEIM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATHEIM.Width = 170
        '
        'WATALDUR
        '
        Me.WATALDUR.DataPropertyName = "XATALDUR"
        Me.WATALDUR.FillWeight = 70.0!
        Me.WATALDUR.HeaderText = "Aldur"
        Me.WATALDUR.MaxInputLength = 3
        Me.WATALDUR.MinimumWidth = 9
        Me.WATALDUR.Name = "WATALDUR"
        Me.WATALDUR.ReadOnly = True
        Me.WATALDUR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.WATALDUR.Visible = False
        Me.WATALDUR.Width = 175
        '
        'wSimi
        '
        Me.wSimi.DataPropertyName = "XSimi"
        Me.wSimi.FillWeight = 40.0!
        Me.wSimi.HeaderText = "Sími"
        Me.wSimi.MinimumWidth = 9
        Me.wSimi.Name = "wSimi"
        Me.wSimi.ReadOnly = True
        Me.wSimi.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wSimi.Width = 40
        '
        'wANNALL
        '
        Me.wANNALL.DataPropertyName = "XANNALL"
        Me.wANNALL.FillWeight = 45.0!
        Me.wANNALL.HeaderText = "Annáll"
        Me.wANNALL.MinimumWidth = 9
        Me.wANNALL.Name = "wANNALL"
        Me.wANNALL.ReadOnly = True
        Me.wANNALL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wANNALL.Width = 45
        '
        'wATEINK
        '
        Me.wATEINK.DataPropertyName = "XATEINK"
        Me.wATEINK.FillWeight = 30.0!
        Me.wATEINK.HeaderText = "Einkenni"
        Me.wATEINK.MaxInputLength = 1
        Me.wATEINK.MinimumWidth = 9
        Me.wATEINK.Name = "wATEINK"
        Me.wATEINK.ReadOnly = True
        Me.wATEINK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATEINK.Visible = False
        Me.wATEINK.Width = 175
        '
        'wATFJSK
        '
        Me.wATFJSK.DataPropertyName = "XATFJSK"
        Me.wATFJSK.HeaderText = "Fjölsknr."
        Me.wATFJSK.MaxInputLength = 10
        Me.wATFJSK.MinimumWidth = 9
        Me.wATFJSK.Name = "wATFJSK"
        Me.wATFJSK.ReadOnly = True
        Me.wATFJSK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATFJSK.Visible = False
        Me.wATFJSK.Width = 175
        '
        'wRRN1
        '
        Me.wRRN1.DataPropertyName = "XRRN1"
        Me.wRRN1.HeaderText = "RRN1"
        Me.wRRN1.MaxInputLength = 5
        Me.wRRN1.MinimumWidth = 9
        Me.wRRN1.Name = "wRRN1"
        Me.wRRN1.ReadOnly = True
        Me.wRRN1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wRRN1.Visible = False
        Me.wRRN1.Width = 175
        '
        'timer1
        '
        Me.timer1.Interval = 150000
        '
        'Horfinna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 557)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblKennitalaogNafn)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.btnBuid)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.MSG)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.dataGrid1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Horfinna"
        Me.Text = "Þjóðarsýn - Horfinna-skrá"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        CType(Me.dataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuSimi.ResumeLayout(False)
        CType(Me.dataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridLoggH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuAfrita.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage3.ResumeLayout(False)
        Me.tabPage3.PerformLayout()
        Me.groupBoxSimi.ResumeLayout(False)
        Me.groupBoxSimi.PerformLayout()
        Me.tabPage4.ResumeLayout(False)
        Me.tabPage4.PerformLayout()
        CType(Me.dataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
