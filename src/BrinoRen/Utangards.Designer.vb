Namespace BrinoRen
Partial Class Utangards
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Utangards))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.components = New System.ComponentModel.Container()
        Me.txtAthugasemd2 = New System.Windows.Forms.TextBox()
        Me.yAMSTUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblKennitalaogNafn = New System.Windows.Forms.Label()
        Me.yAMRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.label31 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.yAMDAGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toolStripMnyEyda = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtAthugasemd1 = New System.Windows.Forms.TextBox()
        Me.toolStripMnuNy = New System.Windows.Forms.ToolStripMenuItem()
        Me.zTEGUND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toolStripMnuBreyta = New System.Windows.Forms.ToolStripMenuItem()
        Me.zATSIMI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zATSILY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dataGrid2 = New System.Windows.Forms.DataGridView()
        Me.zATSIBR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zATSIST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.zRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnuSimi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAddAnnall = New System.Windows.Forms.Button()
        Me.label12 = New System.Windows.Forms.Label()
        Me.MSG = New System.Windows.Forms.Label()
        Me.dataGrid3 = New System.Windows.Forms.DataGridView()
        Me.yAMTEXT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtEDagsNyskran = New System.Windows.Forms.TextBox()
        Me.txtEDagsBreytt = New System.Windows.Forms.TextBox()
        Me.txtEKyn = New System.Windows.Forms.TextBox()
        Me.txtERikisfang = New System.Windows.Forms.TextBox()
        Me.txtESkattsvf = New System.Windows.Forms.TextBox()
        Me.txtEAldur = New System.Windows.Forms.TextBox()
        Me.txtEUmbodsm = New System.Windows.Forms.TextBox()
        Me.txtESvfelag = New System.Windows.Forms.TextBox()
        Me.txtEPostfang = New System.Windows.Forms.TextBox()
        Me.txtEHeimili = New System.Windows.Forms.TextBox()
        Me.label29 = New System.Windows.Forms.Label()
        Me.label27 = New System.Windows.Forms.Label()
        Me.label26 = New System.Windows.Forms.Label()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label18 = New System.Windows.Forms.Label()
        Me.label17 = New System.Windows.Forms.Label()
        Me.label16 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.label30 = New System.Windows.Forms.Label()
        Me.groupBoxSimi = New System.Windows.Forms.GroupBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.cbogSimaTeg = New System.Windows.Forms.ComboBox()
        Me.btnSimiEyda = New System.Windows.Forms.Button()
        Me.btnSimiAdd = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.txtwNumer = New System.Windows.Forms.TextBox()
        Me.txtwLysing = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.LblPonr = New System.Windows.Forms.Label()
        Me.tabPage4 = New System.Windows.Forms.TabPage()
        Me.dataGridLoggU = New System.Windows.Forms.DataGridView()
        Me.yALTEXT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALDAGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALSTTT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALSTUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yALRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.label32 = New System.Windows.Forms.Label()
        Me.txtAnnall = New System.Windows.Forms.TextBox()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBuid = New System.Windows.Forms.Button()
        Me.IONAFN = New System.Windows.Forms.TextBox()
        Me.IOKENN = New System.Windows.Forms.TextBox()
        Me.Bar = New System.Windows.Forms.ProgressBar()
        Me.dataGrid1 = New System.Windows.Forms.DataGridView()
        Me.wATKENNStrik = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATKENN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATNAFN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATSKSV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATHEIM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATPONR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wATPOFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WATALDUR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wSimi = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.wANNALL = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.wRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MnuAfrita = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAfritaLinu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAfritaKtolu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAfritaNafn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAfritaKtoluNafn = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnLeita = New System.Windows.Forms.Button()
        Me.label4 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuSimi.SuspendLayout()
        CType(Me.dataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.groupBoxSimi.SuspendLayout()
        Me.tabPage4.SuspendLayout()
        CType(Me.dataGridLoggU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuAfrita.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAthugasemd2
        '
        Me.txtAthugasemd2.BackColor = System.Drawing.SystemColors.Control
        Me.txtAthugasemd2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtAthugasemd2.Location = New System.Drawing.Point(14, 264)
        Me.txtAthugasemd2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAthugasemd2.Name = "txtAthugasemd2"
        Me.txtAthugasemd2.Size = New System.Drawing.Size(241, 20)
        Me.txtAthugasemd2.TabIndex = 61
        Me.txtAthugasemd2.TabStop = False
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
        'lblKennitalaogNafn
        '
        Me.lblKennitalaogNafn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKennitalaogNafn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKennitalaogNafn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblKennitalaogNafn.Location = New System.Drawing.Point(561, 60)
        Me.lblKennitalaogNafn.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblKennitalaogNafn.Name = "lblKennitalaogNafn"
        Me.lblKennitalaogNafn.Size = New System.Drawing.Size(422, 15)
        Me.lblKennitalaogNafn.TabIndex = 197
        Me.lblKennitalaogNafn.Text = "Hér kemur valinn aðili"
        Me.lblKennitalaogNafn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'label31
        '
        Me.label31.AutoSize = True
        Me.label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label31.Location = New System.Drawing.Point(13, 8)
        Me.label31.Name = "label31"
        Me.label31.Size = New System.Drawing.Size(142, 13)
        Me.label31.TabIndex = 164
        Me.label31.Text = "Skrá texta til að setja í Annál"
        Me.label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label2.Location = New System.Drawing.Point(14, 223)
        Me.label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(180, 13)
        Me.label2.TabIndex = 59
        Me.label2.Text = "Athugasemdir frá Skrifstofu Þjóðskrár"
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
        'toolStripMnyEyda
        '
        Me.toolStripMnyEyda.Name = "toolStripMnyEyda"
        Me.toolStripMnyEyda.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnyEyda.Text = "Eyða færslu"
        '
        'txtAthugasemd1
        '
        Me.txtAthugasemd1.BackColor = System.Drawing.SystemColors.Control
        Me.txtAthugasemd1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtAthugasemd1.Location = New System.Drawing.Point(14, 242)
        Me.txtAthugasemd1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAthugasemd1.Name = "txtAthugasemd1"
        Me.txtAthugasemd1.Size = New System.Drawing.Size(241, 20)
        Me.txtAthugasemd1.TabIndex = 60
        Me.txtAthugasemd1.TabStop = False
        '
        'toolStripMnuNy
        '
        Me.toolStripMnuNy.Name = "toolStripMnuNy"
        Me.toolStripMnuNy.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnuNy.Text = "Ný færsla"
        '
        'zTEGUND
        '
        Me.zTEGUND.DataPropertyName = "yTEGUND"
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
        'toolStripMnuBreyta
        '
        Me.toolStripMnuBreyta.Name = "toolStripMnuBreyta"
        Me.toolStripMnuBreyta.Size = New System.Drawing.Size(143, 22)
        Me.toolStripMnuBreyta.Text = "Breyta færslu"
        '
        'zATSIMI
        '
        Me.zATSIMI.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.zATSIMI.DataPropertyName = "yATSIMI"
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
        'zATSILY
        '
        Me.zATSILY.DataPropertyName = "yATSILY"
        Me.zATSILY.HeaderText = "Lýsing / netfang"
        Me.zATSILY.MaxInputLength = 40
        Me.zATSILY.MinimumWidth = 9
        Me.zATSILY.Name = "zATSILY"
        Me.zATSILY.ReadOnly = True
        Me.zATSILY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.zATSILY.ToolTipText = "Lýsing á símanúmerafærslu eða netfang"
        Me.zATSILY.Width = 400
        '
        'dataGrid2
        '
        Me.dataGrid2.AllowUserToAddRows = False
        Me.dataGrid2.AllowUserToDeleteRows = False
        Me.dataGrid2.AllowUserToResizeColumns = False
        Me.dataGrid2.AllowUserToResizeRows = False
        Me.dataGrid2.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dataGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.zATSIMI, Me.zTEGUND, Me.zATSILY, Me.zATSIBR, Me.zATSIST, Me.zRRN1})
        Me.dataGrid2.ContextMenuStrip = Me.MnuSimi
        Me.dataGrid2.Location = New System.Drawing.Point(11, 12)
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
        'zATSIBR
        '
        Me.zATSIBR.DataPropertyName = "yATSIBR"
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
        'btnAddAnnall
        '
        Me.btnAddAnnall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAnnall.Image = CType(resources.GetObject("btnAddAnnall.Image"), System.Drawing.Image)
        Me.btnAddAnnall.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnAddAnnall.Location = New System.Drawing.Point(331, 22)
        Me.btnAddAnnall.Name = "btnAddAnnall"
        Me.btnAddAnnall.Size = New System.Drawing.Size(74, 25)
        Me.btnAddAnnall.TabIndex = 163
        Me.btnAddAnnall.Text = "Stofna"
        Me.btnAddAnnall.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnAddAnnall, "Smelltu hér til að stofna færslur í Annál")
        '
        'label12
        '
        Me.label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.label12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label12.Location = New System.Drawing.Point(835, 22)
        Me.label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(147, 22)
        Me.label12.TabIndex = 198
        Me.label12.Text = "Utangarðsskrá"
        Me.toolTip1.SetToolTip(Me.label12, "Hugbúnaður frá Dæmisoft. Útgáfa 4.0 - september 2018.")
        '
        'MSG
        '
        Me.MSG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MSG.BackColor = System.Drawing.SystemColors.Control
        Me.MSG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MSG.ForeColor = System.Drawing.Color.MidnightBlue
        Me.MSG.Location = New System.Drawing.Point(14, 520)
        Me.MSG.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MSG.Name = "MSG"
        Me.MSG.Size = New System.Drawing.Size(533, 15)
        Me.MSG.TabIndex = 195
        Me.MSG.Text = "Sláðu inn kennitölu eða leitaðu eftir nafni og tvísmelltu á þá línu sem þú vilt s" &
    "koða !"
        '
        'dataGrid3
        '
        Me.dataGrid3.AllowUserToAddRows = False
        Me.dataGrid3.AllowUserToDeleteRows = False
        Me.dataGrid3.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dataGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.yAMTEXT, Me.yAMDAGS, Me.yAMSTUS, Me.yAMRRN1})
        Me.dataGrid3.Location = New System.Drawing.Point(16, 50)
        Me.dataGrid3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGrid3.Name = "dataGrid3"
        Me.dataGrid3.ReadOnly = True
        Me.dataGrid3.RowHeadersVisible = False
        Me.dataGrid3.RowHeadersWidth = 72
        Me.dataGrid3.RowTemplate.Height = 24
        Me.dataGrid3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGrid3.Size = New System.Drawing.Size(389, 165)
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
        'tabControl1
        '
        Me.tabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Controls.Add(Me.tabPage4)
        Me.tabControl1.Enabled = False
        Me.tabControl1.Location = New System.Drawing.Point(561, 82)
        Me.tabControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(425, 415)
        Me.tabControl1.TabIndex = 193
        '
        'tabPage1
        '
        Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage1.Controls.Add(Me.groupBox3)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage1.Size = New System.Drawing.Size(417, 389)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Aðili"
        Me.tabPage1.ToolTipText = "Upplýsingar um valinn aðila"
        '
        'groupBox3
        '
        Me.groupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.groupBox3.Controls.Add(Me.txtAthugasemd2)
        Me.groupBox3.Controls.Add(Me.txtAthugasemd1)
        Me.groupBox3.Controls.Add(Me.label2)
        Me.groupBox3.Controls.Add(Me.txtEDagsNyskran)
        Me.groupBox3.Controls.Add(Me.txtEDagsBreytt)
        Me.groupBox3.Controls.Add(Me.txtEKyn)
        Me.groupBox3.Controls.Add(Me.txtERikisfang)
        Me.groupBox3.Controls.Add(Me.txtESkattsvf)
        Me.groupBox3.Controls.Add(Me.txtEAldur)
        Me.groupBox3.Controls.Add(Me.txtEUmbodsm)
        Me.groupBox3.Controls.Add(Me.txtESvfelag)
        Me.groupBox3.Controls.Add(Me.txtEPostfang)
        Me.groupBox3.Controls.Add(Me.txtEHeimili)
        Me.groupBox3.Controls.Add(Me.label29)
        Me.groupBox3.Controls.Add(Me.label27)
        Me.groupBox3.Controls.Add(Me.label26)
        Me.groupBox3.Controls.Add(Me.label22)
        Me.groupBox3.Controls.Add(Me.label18)
        Me.groupBox3.Controls.Add(Me.label17)
        Me.groupBox3.Controls.Add(Me.label16)
        Me.groupBox3.Controls.Add(Me.label9)
        Me.groupBox3.Controls.Add(Me.label10)
        Me.groupBox3.Controls.Add(Me.label11)
        Me.groupBox3.Location = New System.Drawing.Point(4, 5)
        Me.groupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox3.Size = New System.Drawing.Size(410, 366)
        Me.groupBox3.TabIndex = 13
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Einstaklingur"
        '
        'txtEDagsNyskran
        '
        Me.txtEDagsNyskran.BackColor = System.Drawing.SystemColors.Control
        Me.txtEDagsNyskran.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEDagsNyskran.Location = New System.Drawing.Point(13, 325)
        Me.txtEDagsNyskran.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEDagsNyskran.Name = "txtEDagsNyskran"
        Me.txtEDagsNyskran.Size = New System.Drawing.Size(92, 20)
        Me.txtEDagsNyskran.TabIndex = 58
        Me.txtEDagsNyskran.TabStop = False
        '
        'txtEDagsBreytt
        '
        Me.txtEDagsBreytt.BackColor = System.Drawing.SystemColors.Control
        Me.txtEDagsBreytt.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEDagsBreytt.Location = New System.Drawing.Point(163, 325)
        Me.txtEDagsBreytt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEDagsBreytt.Name = "txtEDagsBreytt"
        Me.txtEDagsBreytt.Size = New System.Drawing.Size(92, 20)
        Me.txtEDagsBreytt.TabIndex = 57
        Me.txtEDagsBreytt.TabStop = False
        '
        'txtEKyn
        '
        Me.txtEKyn.BackColor = System.Drawing.SystemColors.Control
        Me.txtEKyn.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEKyn.Location = New System.Drawing.Point(205, 37)
        Me.txtEKyn.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEKyn.Name = "txtEKyn"
        Me.txtEKyn.Size = New System.Drawing.Size(162, 20)
        Me.txtEKyn.TabIndex = 7
        Me.txtEKyn.TabStop = False
        '
        'txtERikisfang
        '
        Me.txtERikisfang.BackColor = System.Drawing.SystemColors.Control
        Me.txtERikisfang.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtERikisfang.Location = New System.Drawing.Point(12, 156)
        Me.txtERikisfang.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtERikisfang.Name = "txtERikisfang"
        Me.txtERikisfang.Size = New System.Drawing.Size(183, 20)
        Me.txtERikisfang.TabIndex = 52
        Me.txtERikisfang.TabStop = False
        '
        'txtESkattsvf
        '
        Me.txtESkattsvf.BackColor = System.Drawing.SystemColors.Control
        Me.txtESkattsvf.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtESkattsvf.Location = New System.Drawing.Point(12, 116)
        Me.txtESkattsvf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtESkattsvf.Name = "txtESkattsvf"
        Me.txtESkattsvf.Size = New System.Drawing.Size(184, 20)
        Me.txtESkattsvf.TabIndex = 47
        Me.txtESkattsvf.TabStop = False
        '
        'txtEAldur
        '
        Me.txtEAldur.BackColor = System.Drawing.SystemColors.Control
        Me.txtEAldur.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEAldur.Location = New System.Drawing.Point(371, 37)
        Me.txtEAldur.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEAldur.Name = "txtEAldur"
        Me.txtEAldur.Size = New System.Drawing.Size(30, 20)
        Me.txtEAldur.TabIndex = 8
        Me.txtEAldur.TabStop = False
        Me.txtEAldur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEUmbodsm
        '
        Me.txtEUmbodsm.BackColor = System.Drawing.SystemColors.Control
        Me.txtEUmbodsm.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEUmbodsm.Location = New System.Drawing.Point(14, 193)
        Me.txtEUmbodsm.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEUmbodsm.Name = "txtEUmbodsm"
        Me.txtEUmbodsm.Size = New System.Drawing.Size(241, 20)
        Me.txtEUmbodsm.TabIndex = 41
        Me.txtEUmbodsm.TabStop = False
        '
        'txtESvfelag
        '
        Me.txtESvfelag.BackColor = System.Drawing.SystemColors.Control
        Me.txtESvfelag.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtESvfelag.Location = New System.Drawing.Point(205, 73)
        Me.txtESvfelag.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtESvfelag.Name = "txtESvfelag"
        Me.txtESvfelag.Size = New System.Drawing.Size(162, 20)
        Me.txtESvfelag.TabIndex = 10
        Me.txtESvfelag.TabStop = False
        '
        'txtEPostfang
        '
        Me.txtEPostfang.BackColor = System.Drawing.SystemColors.Control
        Me.txtEPostfang.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEPostfang.Location = New System.Drawing.Point(12, 74)
        Me.txtEPostfang.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtEPostfang.Name = "txtEPostfang"
        Me.txtEPostfang.Size = New System.Drawing.Size(184, 20)
        Me.txtEPostfang.TabIndex = 9
        Me.txtEPostfang.TabStop = False
        '
        'txtEHeimili
        '
        Me.txtEHeimili.BackColor = System.Drawing.SystemColors.Control
        Me.txtEHeimili.ForeColor = System.Drawing.Color.MidnightBlue
        Me.txtEHeimili.Location = New System.Drawing.Point(12, 37)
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
        Me.label29.Location = New System.Drawing.Point(12, 21)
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
        Me.label27.Location = New System.Drawing.Point(161, 309)
        Me.label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label27.Name = "label27"
        Me.label27.Size = New System.Drawing.Size(67, 13)
        Me.label27.TabIndex = 33
        Me.label27.Text = "Síðast breytt"
        '
        'label26
        '
        Me.label26.AutoSize = True
        Me.label26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label26.Location = New System.Drawing.Point(13, 309)
        Me.label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label26.Name = "label26"
        Me.label26.Size = New System.Drawing.Size(104, 13)
        Me.label26.TabIndex = 32
        Me.label26.Text = "Dagsetning nýskrán."
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label22.Location = New System.Drawing.Point(12, 177)
        Me.label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(75, 13)
        Me.label22.TabIndex = 28
        Me.label22.Text = "Umboðsmaður"
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label18.Location = New System.Drawing.Point(207, 21)
        Me.label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(25, 13)
        Me.label18.TabIndex = 24
        Me.label18.Text = "Kyn"
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label17.Location = New System.Drawing.Point(12, 140)
        Me.label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(53, 13)
        Me.label17.TabIndex = 23
        Me.label17.Text = "Ríkisfang"
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label16.Location = New System.Drawing.Point(12, 99)
        Me.label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(86, 13)
        Me.label16.TabIndex = 22
        Me.label16.Text = "Skattsveitarfélag"
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label9.Location = New System.Drawing.Point(368, 21)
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
        Me.label10.Location = New System.Drawing.Point(207, 58)
        Me.label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(112, 13)
        Me.label10.TabIndex = 15
        Me.label10.Text = "Sveitarfélag póstfangs"
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label11.Location = New System.Drawing.Point(12, 58)
        Me.label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(116, 13)
        Me.label11.TabIndex = 14
        Me.label11.Text = "Póstnúmer og póstfang"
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
        Me.tabPage3.Size = New System.Drawing.Size(417, 389)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "Símar og netföng"
        Me.tabPage3.ToolTipText = "Símar og netföng á bakvið valinn aðila"
        '
        'label30
        '
        Me.label30.AutoSize = True
        Me.label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label30.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label30.Location = New System.Drawing.Point(262, 228)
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
        Me.groupBoxSimi.Location = New System.Drawing.Point(11, 243)
        Me.groupBoxSimi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBoxSimi.Name = "groupBoxSimi"
        Me.groupBoxSimi.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBoxSimi.Size = New System.Drawing.Size(384, 140)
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
        Me.label13.Location = New System.Drawing.Point(131, 21)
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
        Me.cbogSimaTeg.Location = New System.Drawing.Point(134, 38)
        Me.cbogSimaTeg.Name = "cbogSimaTeg"
        Me.cbogSimaTeg.Size = New System.Drawing.Size(150, 21)
        Me.cbogSimaTeg.Sorted = True
        Me.cbogSimaTeg.TabIndex = 24
        '
        'btnSimiEyda
        '
        Me.btnSimiEyda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSimiEyda.Image = CType(resources.GetObject("btnSimiEyda.Image"), System.Drawing.Image)
        Me.btnSimiEyda.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSimiEyda.Location = New System.Drawing.Point(15, 107)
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
        Me.btnSimiAdd.Location = New System.Drawing.Point(15, 107)
        Me.btnSimiAdd.Name = "btnSimiAdd"
        Me.btnSimiAdd.Size = New System.Drawing.Size(74, 25)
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
        Me.btnChange.Location = New System.Drawing.Point(15, 107)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(72, 25)
        Me.btnChange.TabIndex = 19
        Me.btnChange.Text = "&Breyta"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnChange, "Smelltu hér til að breyta færslu")
        Me.btnChange.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnDelete.Location = New System.Drawing.Point(338, 380)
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
        Me.txtwNumer.Location = New System.Drawing.Point(15, 38)
        Me.txtwNumer.MaxLength = 15
        Me.txtwNumer.Name = "txtwNumer"
        Me.txtwNumer.Size = New System.Drawing.Size(102, 20)
        Me.txtwNumer.TabIndex = 16
        '
        'txtwLysing
        '
        Me.txtwLysing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwLysing.Location = New System.Drawing.Point(15, 79)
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
        Me.label3.Location = New System.Drawing.Point(15, 62)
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
        Me.LblPonr.Location = New System.Drawing.Point(15, 21)
        Me.LblPonr.Name = "LblPonr"
        Me.LblPonr.Size = New System.Drawing.Size(38, 13)
        Me.LblPonr.TabIndex = 21
        Me.LblPonr.Text = "Númer"
        Me.LblPonr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabPage4
        '
        Me.tabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage4.Controls.Add(Me.dataGridLoggU)
        Me.tabPage4.Controls.Add(Me.label32)
        Me.tabPage4.Controls.Add(Me.label31)
        Me.tabPage4.Controls.Add(Me.btnAddAnnall)
        Me.tabPage4.Controls.Add(Me.txtAnnall)
        Me.tabPage4.Controls.Add(Me.dataGrid3)
        Me.tabPage4.Location = New System.Drawing.Point(4, 22)
        Me.tabPage4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabPage4.Name = "tabPage4"
        Me.tabPage4.Size = New System.Drawing.Size(417, 389)
        Me.tabPage4.TabIndex = 3
        Me.tabPage4.Text = "Annáll"
        Me.tabPage4.ToolTipText = "Annáll - Skráð saga á bakvið aðila"
        '
        'dataGridLoggU
        '
        Me.dataGridLoggU.AllowUserToAddRows = False
        Me.dataGridLoggU.AllowUserToDeleteRows = False
        Me.dataGridLoggU.AllowUserToResizeRows = False
        Me.dataGridLoggU.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridLoggU.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dataGridLoggU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridLoggU.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.yALTEXT, Me.yALDAGS, Me.yALSTTT, Me.yALSTUS, Me.yALRRN1})
        Me.dataGridLoggU.Location = New System.Drawing.Point(15, 261)
        Me.dataGridLoggU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGridLoggU.Name = "dataGridLoggU"
        Me.dataGridLoggU.ReadOnly = True
        Me.dataGridLoggU.RowHeadersVisible = False
        Me.dataGridLoggU.RowHeadersWidth = 72
        Me.dataGridLoggU.RowTemplate.Height = 24
        Me.dataGridLoggU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridLoggU.Size = New System.Drawing.Size(390, 113)
        Me.dataGridLoggU.TabIndex = 185
        Me.toolTip1.SetToolTip(Me.dataGridLoggU, "Loggskrá sem sýnir hverjir hafa skoðað þennan aðila")
        '
        'yALTEXT
        '
        Me.yALTEXT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.yALTEXT.DataPropertyName = "xALTEXT"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.yALTEXT.DefaultCellStyle = DataGridViewCellStyle9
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.yALSTUS.DefaultCellStyle = DataGridViewCellStyle10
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
        'label32
        '
        Me.label32.AutoSize = True
        Me.label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label32.Location = New System.Drawing.Point(13, 244)
        Me.label32.Name = "label32"
        Me.label32.Size = New System.Drawing.Size(156, 13)
        Me.label32.TabIndex = 184
        Me.label32.Text = "Loggskrá kennitölu (nýjast efst):"
        Me.label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAnnall
        '
        Me.txtAnnall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnnall.Location = New System.Drawing.Point(15, 25)
        Me.txtAnnall.MaxLength = 50
        Me.txtAnnall.Name = "txtAnnall"
        Me.txtAnnall.Size = New System.Drawing.Size(311, 20)
        Me.txtAnnall.TabIndex = 162
        Me.toolTip1.SetToolTip(Me.txtAnnall, "Hér er hægt að skrá texta til að fastsetja á kennitöluna")
        '
        'btnBuid
        '
        Me.btnBuid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuid.Image = CType(resources.GetObject("btnBuid.Image"), System.Drawing.Image)
        Me.btnBuid.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnBuid.Location = New System.Drawing.Point(892, 510)
        Me.btnBuid.Name = "btnBuid"
        Me.btnBuid.Size = New System.Drawing.Size(90, 25)
        Me.btnBuid.TabIndex = 192
        Me.btnBuid.Text = "Til baka"
        Me.btnBuid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip1.SetToolTip(Me.btnBuid, "Hætta í forriti")
        Me.btnBuid.UseVisualStyleBackColor = True
        '
        'IONAFN
        '
        Me.IONAFN.BackColor = System.Drawing.Color.White
        Me.IONAFN.Location = New System.Drawing.Point(80, 32)
        Me.IONAFN.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.IONAFN.MaxLength = 31
        Me.IONAFN.Name = "IONAFN"
        Me.IONAFN.Size = New System.Drawing.Size(182, 20)
        Me.IONAFN.TabIndex = 2
        Me.toolTip1.SetToolTip(Me.IONAFN, "Aðalleit - Staðsetja eftir nafni, millinafni (millinafni) og eftirnafni")
        '
        'IOKENN
        '
        Me.IOKENN.BackColor = System.Drawing.Color.White
        Me.IOKENN.Location = New System.Drawing.Point(6, 32)
        Me.IOKENN.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.IOKENN.MaxLength = 10
        Me.IOKENN.Name = "IOKENN"
        Me.IOKENN.Size = New System.Drawing.Size(70, 20)
        Me.IOKENN.TabIndex = 1
        Me.toolTip1.SetToolTip(Me.IOKENN, "Aðalleit  - Staðsetja eftir kennitölu eða hluta úr kennitölu")
        '
        'Bar
        '
        Me.Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bar.Location = New System.Drawing.Point(14, 499)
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.142858!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGrid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wATKENNStrik, Me.wATKENN, Me.wATNAFN, Me.wATSKSV, Me.wATHEIM, Me.wATPONR, Me.wATPOFA, Me.WATALDUR, Me.wSimi, Me.wANNALL, Me.wRRN1})
        Me.dataGrid1.ContextMenuStrip = Me.MnuAfrita
        Me.dataGrid1.Location = New System.Drawing.Point(14, 82)
        Me.dataGrid1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dataGrid1.MultiSelect = False
        Me.dataGrid1.Name = "dataGrid1"
        Me.dataGrid1.ReadOnly = True
        Me.dataGrid1.RowHeadersVisible = False
        Me.dataGrid1.RowHeadersWidth = 72
        Me.dataGrid1.RowTemplate.Height = 24
        Me.dataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGrid1.Size = New System.Drawing.Size(532, 415)
        Me.dataGrid1.TabIndex = 194
        '
        'wATKENNStrik
        '
        Me.wATKENNStrik.DataPropertyName = "xATKennStrik"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.wATKENNStrik.DefaultCellStyle = DataGridViewCellStyle12
        Me.wATKENNStrik.FillWeight = 25.0!
        Me.wATKENNStrik.HeaderText = "Kennitala"
        Me.wATKENNStrik.MaxInputLength = 10
        Me.wATKENNStrik.MinimumWidth = 9
        Me.wATKENNStrik.Name = "wATKENNStrik"
        Me.wATKENNStrik.ReadOnly = True
        Me.wATKENNStrik.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.wATKENNStrik.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATKENNStrik.Width = 80
        '
        'wATKENN
        '
        Me.wATKENN.DataPropertyName = "xATKENN"
        Me.wATKENN.HeaderText = "Kennitala"
        Me.wATKENN.MaxInputLength = 10
        Me.wATKENN.MinimumWidth = 9
        Me.wATKENN.Name = "wATKENN"
        Me.wATKENN.ReadOnly = True
        Me.wATKENN.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.wATKENN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATKENN.Visible = False
        Me.wATKENN.Width = 175
        '
        'wATNAFN
        '
        Me.wATNAFN.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.wATNAFN.DataPropertyName = "XATNAFN"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.wATNAFN.DefaultCellStyle = DataGridViewCellStyle13
        Me.wATNAFN.FillWeight = 25.0!
        Me.wATNAFN.HeaderText = "Nafn"
        Me.wATNAFN.MaxInputLength = 31
        Me.wATNAFN.MinimumWidth = 9
        Me.wATNAFN.Name = "wATNAFN"
        Me.wATNAFN.ReadOnly = True
        Me.wATNAFN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'wATSKSV
        '
        Me.wATSKSV.DataPropertyName = "xATSKSV"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.wATSKSV.DefaultCellStyle = DataGridViewCellStyle14
        Me.wATSKSV.FillWeight = 20.0!
        Me.wATSKSV.HeaderText = "Skattsvf."
        Me.wATSKSV.MaxInputLength = 4
        Me.wATSKSV.MinimumWidth = 9
        Me.wATSKSV.Name = "wATSKSV"
        Me.wATSKSV.ReadOnly = True
        Me.wATSKSV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATSKSV.Width = 55
        '
        'wATHEIM
        '
        Me.wATHEIM.DataPropertyName = "XATHEIM"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.wATHEIM.DefaultCellStyle = DataGridViewCellStyle15
        Me.wATHEIM.HeaderText = "Heimili"
        Me.wATHEIM.MaxInputLength = 21
        Me.wATHEIM.MinimumWidth = 9
        Me.wATHEIM.Name = "wATHEIM"
        Me.wATHEIM.ReadOnly = True
        Me.wATHEIM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATHEIM.Width = 140
        '
        'wATPONR
        '
        Me.wATPONR.DataPropertyName = "XATPONR"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.wATPONR.DefaultCellStyle = DataGridViewCellStyle16
        Me.wATPONR.FillWeight = 20.0!
        Me.wATPONR.HeaderText = "Pónr"
        Me.wATPONR.MaxInputLength = 3
        Me.wATPONR.MinimumWidth = 9
        Me.wATPONR.Name = "wATPONR"
        Me.wATPONR.ReadOnly = True
        Me.wATPONR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATPONR.ToolTipText = "Póstnúmer"
        Me.wATPONR.Width = 40
        '
        'wATPOFA
        '
        Me.wATPOFA.DataPropertyName = "xATPOFA"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.wATPOFA.DefaultCellStyle = DataGridViewCellStyle17
        Me.wATPOFA.FillWeight = 25.0!
        Me.wATPOFA.HeaderText = "Póstfang"
        Me.wATPOFA.MaxInputLength = 21
        Me.wATPOFA.MinimumWidth = 9
        Me.wATPOFA.Name = "wATPOFA"
        Me.wATPOFA.ReadOnly = True
        Me.wATPOFA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.wATPOFA.Visible = False
        Me.wATPOFA.Width = 175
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
        Me.wSimi.FillWeight = 25.0!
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
        Me.wANNALL.FillWeight = 25.0!
        Me.wANNALL.HeaderText = "Annáll"
        Me.wANNALL.MinimumWidth = 9
        Me.wANNALL.Name = "wANNALL"
        Me.wANNALL.ReadOnly = True
        Me.wANNALL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.wANNALL.Width = 45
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
        'mnuAfritaNafn
        '
        Me.mnuAfritaNafn.Name = "mnuAfritaNafn"
        Me.mnuAfritaNafn.Size = New System.Drawing.Size(200, 22)
        Me.mnuAfritaNafn.Text = "Afrita nafn"
        '
        'mnuAfritaKtoluNafn
        '
        Me.mnuAfritaKtoluNafn.Name = "mnuAfritaKtoluNafn"
        Me.mnuAfritaKtoluNafn.Size = New System.Drawing.Size(200, 22)
        Me.mnuAfritaKtoluNafn.Text = "Afrita kennitölu og nafn"
        '
        'btnLeita
        '
        Me.btnLeita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeita.Image = CType(resources.GetObject("btnLeita.Image"), System.Drawing.Image)
        Me.btnLeita.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLeita.Location = New System.Drawing.Point(283, 27)
        Me.btnLeita.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnLeita.Name = "btnLeita"
        Me.btnLeita.Size = New System.Drawing.Size(74, 25)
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
        Me.label4.Location = New System.Drawing.Point(78, 16)
        Me.label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(49, 13)
        Me.label4.TabIndex = 174
        Me.label4.Text = "Nafnaleit"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.btnLeita)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.IONAFN)
        Me.groupBox1.Controls.Add(Me.IOKENN)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(14, 15)
        Me.groupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.groupBox1.Size = New System.Drawing.Size(532, 60)
        Me.groupBox1.TabIndex = 191
        Me.groupBox1.TabStop = False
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
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label1.Location = New System.Drawing.Point(6, 16)
        Me.label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(64, 13)
        Me.label1.TabIndex = 173
        Me.label1.Text = "Kennitöluleit"
        '
        'timer1
        '
        Me.timer1.Interval = 1800000
        '
        'Utangards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 561)
        Me.Controls.Add(Me.lblKennitalaogNafn)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.MSG)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.dataGrid1)
        Me.Controls.Add(Me.btnBuid)
        Me.Controls.Add(Me.groupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MinimumSize = New System.Drawing.Size(1011, 588)
        Me.Name = "Utangards"
        Me.Text = "Þjóðarsýn - Utangarðsskrá"
        CType(Me.dataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuSimi.ResumeLayout(False)
        CType(Me.dataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.tabPage3.PerformLayout()
        Me.groupBoxSimi.ResumeLayout(False)
        Me.groupBoxSimi.PerformLayout()
        Me.tabPage4.ResumeLayout(False)
        Me.tabPage4.PerformLayout()
        CType(Me.dataGridLoggU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuAfrita.ResumeLayout(False)
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
