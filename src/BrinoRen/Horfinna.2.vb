' Declares the controls that make up the Horfinna window as form-level fields: data grids with
' text and check box columns, a tab control with four pages, group boxes, text boxes, labels,
' buttons, a combo box, a tree view, two context menus, a timer, a tooltip and a progress bar.
' Since the class is partial, every other part of Horfinna reads and writes these same fields.
' Each field is declared WithEvents, so any method that names it in a Handles clause is attached
' to whatever control is currently assigned. Assigning a new control moves those handlers from the
' old instance to the new one. Until a control is assigned, the field is Nothing and any use of it
' throws.
Namespace BrinoRen
Partial Public Class Horfinna
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' As a DataGridView, this grid raises its cell and selection events only after it has been
    ''' assigned and its columns added.
    ''' </summary>
    Private WithEvents dataGridLoggH As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The five yAL columns that follow are declared together with the shared prefix they carry,
    ''' but nothing here ties any of them to a particular grid.
    ''' </summary>
    Private WithEvents yALTEXT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALDAGS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALSTTT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALSTUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' The wAT-prefixed text columns hold cell values as objects, so reading one as a number or
    ''' date needs a conversion that can fail on empty cells.
    ''' </summary>
    Private WithEvents wATKENNStrik As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATKENN As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATNAFN As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATHEIM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents WATALDUR As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' DataGridViewCheckBoxColumn cells hold Boolean values, and a new or empty row can hold
    ''' Nothing, so reads need a null check before a cast.
    ''' </summary>
    Private WithEvents wSimi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents wANNALL As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents wATEINK As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATFJSK As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, so its
    ''' handler can touch these controls directly.
    ''' </summary>
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents yAMSTUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents btnLeita As System.Windows.Forms.Button
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents IONAFN As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One ToolTip component serves any number of controls, each given its own text through
    ''' SetToolTip.
    ''' </summary>
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents IOKENN As System.Windows.Forms.TextBox
    Private WithEvents IOHEIMA As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents yAMRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lblKennitalaogNafn As System.Windows.Forms.Label
    Private WithEvents tabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Nodes in a TreeView nest through each node's Nodes collection, and the tree raises no
    ''' selection event until it has nodes.
    ''' </summary>
    Private WithEvents treeFjolsk As System.Windows.Forms.TreeView
    Private WithEvents yAMDAGS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents btnAddAnnall As System.Windows.Forms.Button
    ''' <summary>
    ''' The z-prefixed columns declared after this grid are kept as separate fields, so they can be
    ''' read by field rather than by column name.
    ''' </summary>
    Private WithEvents dataGrid2 As System.Windows.Forms.DataGridView
    Private WithEvents zATSIMI As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zTEGUND As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zATSILY As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zATSIBR As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zATSIST As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents zRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The three menu items that follow are declared beside this ContextMenuStrip, but nothing here
    ''' shows which strip holds them.
    ''' </summary>
    Private WithEvents MnuSimi As System.Windows.Forms.ContextMenuStrip
    Private WithEvents toolStripMnuBreyta As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMnuNy As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents toolStripMnyEyda As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dataGrid3 As System.Windows.Forms.DataGridView
    Private WithEvents yAMTEXT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents btnBuid As System.Windows.Forms.Button
    Private WithEvents txtAnnall As System.Windows.Forms.TextBox
    Private WithEvents btnSimiEyda As System.Windows.Forms.Button
    Private WithEvents btnSimiAdd As System.Windows.Forms.Button
    Private WithEvents btnChange As System.Windows.Forms.Button
    Private WithEvents label31 As System.Windows.Forms.Label
    Private WithEvents mnuAfritaNafn As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This ContextMenuStrip is declared after the copy-related items named mnuAfrita and
    ''' MnuAfrita, but nothing here shows which of them it holds.
    ''' </summary>
    Private WithEvents MnuAfrita As System.Windows.Forms.ContextMenuStrip
    Private WithEvents MnuAfritaLinu As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MnuAfritaKtolu As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAfritaKtoluNafn As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tabPage1 As System.Windows.Forms.TabPage
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The txtE text boxes and the numbered labels between them expose only Text as String, so
    ''' every value shown or read through them passes through string conversion.
    ''' </summary>
    Private WithEvents txtENyttNafn As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents txtENyKtala As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtEDagsBreytt As System.Windows.Forms.TextBox
    Private WithEvents txtEDagsAfdrif As System.Windows.Forms.TextBox
    Private WithEvents txtEAfdrif As System.Windows.Forms.TextBox
    Private WithEvents txtEKyn As System.Windows.Forms.TextBox
    Private WithEvents txtEFjolsk As System.Windows.Forms.TextBox
    Private WithEvents txtEHjusk As System.Windows.Forms.TextBox
    Private WithEvents txtEAldur As System.Windows.Forms.TextBox
    Private WithEvents txtEMaki As System.Windows.Forms.TextBox
    Private WithEvents txtESvfelag As System.Windows.Forms.TextBox
    Private WithEvents txtEHeimili As System.Windows.Forms.TextBox
    Private WithEvents label29 As System.Windows.Forms.Label
    Private WithEvents label27 As System.Windows.Forms.Label
    Private WithEvents label25 As System.Windows.Forms.Label
    Private WithEvents label24 As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab pages declared in this class show only if they are added to this control's TabPages
    ''' collection.
    ''' </summary>
    Private WithEvents tabControl1 As System.Windows.Forms.TabControl
    Private WithEvents tabPage3 As System.Windows.Forms.TabPage
    Private WithEvents label30 As System.Windows.Forms.Label
    Private WithEvents groupBoxSimi As System.Windows.Forms.GroupBox
    Private WithEvents label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports no choice through SelectedIndex = -1, which code reading it must allow
    ''' for.
    ''' </summary>
    Private WithEvents cbogSimaTeg As System.Windows.Forms.ComboBox
    Private WithEvents btnDelete As System.Windows.Forms.Button
    Private WithEvents txtwNumer As System.Windows.Forms.TextBox
    Private WithEvents txtwLysing As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents LblPonr As System.Windows.Forms.Label
    Private WithEvents tabPage4 As System.Windows.Forms.TabPage
    Private WithEvents MSG As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Value outside the range Minimum to Maximum throws ArgumentOutOfRangeException, so
    ''' progress values must be clamped.
    ''' </summary>
    Private WithEvents Bar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' This grid is the last declared field, and it follows the MSG label and Bar progress bar in
    ''' declaration order only.
    ''' </summary>
    Private WithEvents dataGrid1 As System.Windows.Forms.DataGridView

End Class
End Namespace
