' Partial form class that declares this form's controls as WithEvents fields: a DataGridView, text
' and check-box grid columns, a label, a timer and a context menu with four items. Nothing here
' creates them, so each field is Nothing until other code of the class assigns it.
Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because the field is WithEvents, any Handles clause on it is reattached automatically each
    ''' time the field is assigned.
    ''' </summary>
    Private WithEvents dataGridLoggU As System.Windows.Forms.DataGridView
    Private WithEvents yALTEXT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALDAGS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALSTTT As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALSTUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents yALRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents label32 As System.Windows.Forms.Label
    Private WithEvents wATKENNStrik As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATKENN As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATNAFN As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATSKSV As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATHEIM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATPONR As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents wATPOFA As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents WATALDUR As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Check-box columns show a check box in each cell, unlike the text-box columns around them.
    ''' </summary>
    Private WithEvents wSimi As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents wANNALL As System.Windows.Forms.DataGridViewCheckBoxColumn
    Private WithEvents wRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can use these controls
    ''' directly.
    ''' </summary>
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents MnuAfrita As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These menu items' Click events can be bound through Handles because the fields are
    ''' WithEvents.
    ''' </summary>
    Private WithEvents MnuAfritaLinu As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MnuAfritaKtolu As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAfritaNafn As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents mnuAfritaKtoluNafn As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
