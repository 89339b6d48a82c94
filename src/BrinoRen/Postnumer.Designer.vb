Namespace BrinoRen
Partial Public Class Postnumer
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents wPonr As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wPostfang As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents Msg As System.Windows.Forms.Label
    Private WithEvents MnuPonr As System.Windows.Forms.ContextMenuStrip
    Private WithEvents toolStripMnuBreyta As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMnuNy As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMnyEyda As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dataGridPonr As System.Windows.Forms.DataGridView
    Private WithEvents tbxPonr As System.Windows.Forms.TextBox
    Private WithEvents btnAdd As System.Windows.Forms.Button
    Private WithEvents btnDelete As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents groupbox1 As System.Windows.Forms.GroupBox
    Private WithEvents btnChange As System.Windows.Forms.Button
    Private WithEvents txtwPonr As System.Windows.Forms.TextBox
    Private WithEvents txtwPostfang As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents LblPonr As System.Windows.Forms.Label
    Private WithEvents btnExit As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Postnumer))
        Me.components = New System.ComponentModel.Container()
        Me.Msg = New System.Windows.Forms.Label()
        Me.MnuPonr = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolStripMnuBreyta = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMnuNy = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMnyEyda = New System.Windows.Forms.ToolStripMenuItem()
        Me.dataGridPonr = New System.Windows.Forms.DataGridView()
        Me.wPonr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wPostfang = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbxPonr = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupbox1 = New System.Windows.Forms.GroupBox()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.txtwPonr = New System.Windows.Forms.TextBox()
        Me.txtwPostfang = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.LblPonr = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MnuPonr.SuspendLayout()
        CType(Me.dataGridPonr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupbox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Msg
        '
        Me.Msg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Msg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Msg.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Msg.Location = New System.Drawing.Point(18, 399)
        Me.Msg.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Msg.Name = "Msg"
        Me.Msg.Size = New System.Drawing.Size(232, 15)
        Me.Msg.TabIndex = 17
        Me.Msg.Text = "Hægri smella á valda línu = Valmynd"
        Me.Msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuPonr
        '
        Me.MnuPonr.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.MnuPonr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripMnuBreyta, Me.toolStripMnuNy, Me.toolStripMnyEyda})
        Me.MnuPonr.Name = "MnuPonr"
        Me.MnuPonr.Size = New System.Drawing.Size(144, 70)
        Me.MnuPonr.Text = "Viðhald"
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
        'dataGridPonr
        '
        Me.dataGridPonr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dataGridPonr.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.142858!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataGridPonr.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dataGridPonr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridPonr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wPonr, Me.wPostfang, Me.wRRN1})
        Me.dataGridPonr.ContextMenuStrip = Me.MnuPonr
        Me.dataGridPonr.Location = New System.Drawing.Point(18, 52)
        Me.dataGridPonr.Margin = New System.Windows.Forms.Padding(2)
        Me.dataGridPonr.Name = "dataGridPonr"
        Me.dataGridPonr.ReadOnly = True
        Me.dataGridPonr.AllowUserToAddRows = False  ' no new-record line: it also hid the last row each time the list was refilled
        Me.dataGridPonr.RowHeadersVisible = False
        Me.dataGridPonr.RowHeadersWidth = 72
        Me.dataGridPonr.RowTemplate.Height = 24
        Me.dataGridPonr.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataGridPonr.Size = New System.Drawing.Size(334, 262)
        Me.dataGridPonr.TabIndex = 13
        Me.toolTip1.SetToolTip(Me.dataGridPonr, "Hægri smella á línu til að fá valmynd")
        '
        'wPonr
        '
        Me.wPonr.DataPropertyName = "mPonr"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.wPonr.DefaultCellStyle = DataGridViewCellStyle2
        Me.wPonr.HeaderText = "Póstnúmer"
        Me.wPonr.MaxInputLength = 3
        Me.wPonr.MinimumWidth = 9
        Me.wPonr.Name = "wPonr"
        Me.wPonr.ReadOnly = True
        Me.wPonr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.wPonr.Width = 175
        '
        'wPostfang
        '
        Me.wPostfang.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.wPostfang.DataPropertyName = "mpostfang"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.wPostfang.DefaultCellStyle = DataGridViewCellStyle3
        Me.wPostfang.HeaderText = "Póstfang"
        Me.wPostfang.MinimumWidth = 9
        Me.wPostfang.Name = "wPostfang"
        Me.wPostfang.ReadOnly = True
        Me.wPostfang.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'wRRN1
        '
        Me.wRRN1.DataPropertyName = "mRRN1"
        Me.wRRN1.HeaderText = "RRN1"
        Me.wRRN1.MinimumWidth = 9
        Me.wRRN1.Name = "wRRN1"
        Me.wRRN1.ReadOnly = True
        Me.wRRN1.Visible = False
        Me.wRRN1.Width = 175
        '
        'tbxPonr
        '
        Me.tbxPonr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxPonr.Location = New System.Drawing.Point(137, 28)
        Me.tbxPonr.MaxLength = 3
        Me.tbxPonr.Name = "tbxPonr"
        Me.tbxPonr.Size = New System.Drawing.Size(55, 20)
        Me.tbxPonr.TabIndex = 12
        Me.toolTip1.SetToolTip(Me.tbxPonr, "Sláðu inn póstnúmer til að leita eftir")
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Image = TryCast(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnAdd.Location = New System.Drawing.Point(254, 31)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(74, 25)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Stofna"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = TryCast(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnDelete.Location = New System.Drawing.Point(256, 31)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 25)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Eyða"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Visible = False
        '
        'label2
        '
        Me.label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Arial", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label2.Location = New System.Drawing.Point(218, 9)
        Me.label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(164, 22)
        Me.label2.TabIndex = 16
        Me.label2.Text = "Póstnúmeraskrá"
        '
        'groupbox1
        '
        Me.groupbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupbox1.Controls.Add(Me.btnAdd)
        Me.groupbox1.Controls.Add(Me.btnDelete)
        Me.groupbox1.Controls.Add(Me.btnChange)
        Me.groupbox1.Controls.Add(Me.txtwPonr)
        Me.groupbox1.Controls.Add(Me.txtwPostfang)
        Me.groupbox1.Controls.Add(Me.label1)
        Me.groupbox1.Controls.Add(Me.LblPonr)
        Me.groupbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupbox1.Location = New System.Drawing.Point(18, 320)
        Me.groupbox1.Name = "groupbox1"
        Me.groupbox1.Size = New System.Drawing.Size(334, 63)
        Me.groupbox1.TabIndex = 15
        Me.groupbox1.TabStop = False
        Me.groupbox1.Text = "Ákveðið póstnúmer"
        Me.groupbox1.Visible = False
        '
        'btnChange
        '
        Me.btnChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Image = TryCast(resources.GetObject("btnChange.Image"), System.Drawing.Image)
        Me.btnChange.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnChange.Location = New System.Drawing.Point(256, 31)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(72, 25)
        Me.btnChange.TabIndex = 5
        Me.btnChange.Text = "&Breyta"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.Visible = False
        '
        'txtwPonr
        '
        Me.txtwPonr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwPonr.Location = New System.Drawing.Point(15, 34)
        Me.txtwPonr.MaxLength = 3
        Me.txtwPonr.Name = "txtwPonr"
        Me.txtwPonr.Size = New System.Drawing.Size(42, 20)
        Me.txtwPonr.TabIndex = 2
        '
        'txtwPostfang
        '
        Me.txtwPostfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwPostfang.Location = New System.Drawing.Point(75, 34)
        Me.txtwPostfang.MaxLength = 21
        Me.txtwPostfang.Name = "txtwPostfang"
        Me.txtwPostfang.Size = New System.Drawing.Size(164, 20)
        Me.txtwPostfang.TabIndex = 3
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.label1.Location = New System.Drawing.Point(73, 17)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(49, 13)
        Me.label1.TabIndex = 15
        Me.label1.Text = "Póstfang"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPonr
        '
        Me.LblPonr.AutoSize = True
        Me.LblPonr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPonr.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LblPonr.Location = New System.Drawing.Point(13, 17)
        Me.LblPonr.Name = "LblPonr"
        Me.LblPonr.Size = New System.Drawing.Size(57, 13)
        Me.LblPonr.TabIndex = 8
        Me.LblPonr.Text = "Póstnúmer"
        Me.LblPonr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = TryCast(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExit.Location = New System.Drawing.Point(265, 394)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(87, 25)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "Til baka"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(18, 30)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(112, 13)
        Me.label6.TabIndex = 11
        Me.label6.Text = "&Staðsetja á póstnúmer"
        '
        'Postnumer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 435)
        Me.Controls.Add(Me.Msg)
        Me.Controls.Add(Me.dataGridPonr)
        Me.Controls.Add(Me.tbxPonr)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.groupbox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.label6)
        Me.Icon = TryCast(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Postnumer"
        Me.Text = "Þjóðarsýn - Póstnúmeraskrá"
        Me.toolTip1.SetToolTip(Me, "Hér er hægt að stofna og breyta póstnúmerum - Hægri smella á listann")
        Me.MnuPonr.ResumeLayout(False)
        CType(Me.dataGridPonr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupbox1.ResumeLayout(False)
        Me.groupbox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
