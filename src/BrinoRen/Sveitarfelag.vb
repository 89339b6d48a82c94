' Maintains the records of the DataGate file AM0004P through a grid and an edit panel. LoadGrid
' reads up to 501 records in sequence into the in-memory file MemSvfe, which the grid is bound to.
' A right-click menu picks a row to change, create or delete, and the change is written back to
' AM0004P by the key ASSVNR. The nested file classes copy values between the form's fields and the
' record buffers, so those fields are the shared state: every read fills them and every write
' takes from them. Each database call records its outcome in the per-thread slot "%error", and a
' timer closes the form unless a grid reload restarts it first.
Imports System.Threading
Imports Microsoft.Win32
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Sveitarfelag

    ''' <summary>
    ''' One hundred indicator flags. The constructor sets each one to "0" before they are passed to
    ''' every Write and Update call.
    ''' </summary>
    <IndicatorType()> _
    <DimArrayType(New Integer() {100})> _
    Protected mp() As Char
    <IndicatorType()> _
    Protected mq As Char = "0"c
    <IndicatorType()> _
    Protected mr As Char = "0"c

    ''' <summary>
    ''' Fixed-width fields (4, 30 and 30 characters) of AM0004P's record format AM0004P1. AM0004P_f
    ''' copies them into the buffer before a write and fills them back after a read, so a read
    ''' overwrites whatever the form held.
    ''' </summary>
    <CharType(4)> _
    Private ASSVNR As String
    <CharType(30)> _
    Private ASSVFE As String
    <CharType(30)> _
    Private ASSVTG As String
    Private AM0004P As DBFile

    ''' <summary>
    ''' Form-side copy of one MemSvfe row. mRRN1 is a running row number, counted from 1 in each
    ''' LoadGrid pass.
    ''' </summary>
    <CharType(4)> _
    Private mSvfe As String
    <CharType(30)> _
    Private mSveitarf As String
    <CharType(30)> _
    Private mSveittgf As String
    <FixedDecimalType2(CByte(5), CByte(0), FixedDecimalType2Attribute.DecimalKind.Packed)> _
    Private mRRN1 As Decimal
    Private MemSvfe As MemoryFile

    ''' <summary>
    ''' Index of the grid row last clicked, cut to a 5-digit whole number.
    ''' </summary>
    <FixedDecimalType2(CByte(5), CByte(0), FixedDecimalType2Attribute.DecimalKind.Packed)> _
    Private wlina As Decimal
    ''' <summary>
    ''' Row number taken from the selected grid row. It is used to fetch that row back out of
    ''' MemSvfe.
    ''' </summary>
    <FixedDecimalType2(CByte(5), CByte(0), FixedDecimalType2Attribute.DecimalKind.Packed)> _
    Private cRRN1 As Decimal
    ''' <summary>
    ''' The cell styles are created in New_Sveitarfelag, so they already exist when the constructor
    ''' sets their colours.
    ''' </summary>
    Private BakColorGrar As DataGridViewCellStyle
    Private BakcolorHvitur As DataGridViewCellStyle

    Public Sub New()
        MyBase.New()
        Dim i As Integer
        ReDim mp(99)
        For i = 0 To mp.Length - 1
            mp(i) = "0"c
        Next
        New_Sveitarfelag()
        InitializeComponent()
        BakColorGrar.BackColor = Color.LightGray
        BakcolorHvitur.BackColor = Color.White
        'Get the default icon font used by Windows
        Me.Font = SystemFonts.IconTitleFont
        ' The matching RemoveHandler is in FormClosing. The event is static, so without it the
        ' handler would keep the closed form reachable.
        AddHandler SystemEvents.UserPreferenceChanged, New UserPreferenceChangedEventHandler(AddressOf SystemEvents_UserPreferenceChanged)
    End Sub

    ''' <summary>
    ''' Load order: the timer is started, AM0004P is opened for read, write, change and delete, the
    ''' grid is filled, and only then is the grid bound to MemSvfe's first table.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        CenterToScreen()
        Cursor = Cursors.WaitCursor
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Start()
        AM0004P.Open(Globals.FerliDB, AccessMode.RWCD, False, False, ServerCursors.Default)
        MemSvfe.Open()
        LoadGrid()
        dataGridSvfe.DataSource = MemSvfe.DataSet.Tables(0)
        Cursor = Cursors.Default
        tbxSvfe.Focus()
    End Sub

    Private Sub SystemEvents_UserPreferenceChanged(ByVal sender As System.Object, ByVal e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        ' Only changes in the Window category reload the font. Other preference changes are
        ' ignored.
        If e.Category = UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        AM0004P.Close()
        RemoveHandler SystemEvents.UserPreferenceChanged, New UserPreferenceChangedEventHandler(AddressOf SystemEvents_UserPreferenceChanged)
    End Sub

    ''' <summary>
    ''' Binds AM0004P's record format AM0004P1 to the parent form's three AS fields. The overrides
    ''' are the only path between the buffer and the form.
    ''' </summary>
    Private Class AM0004P_f
        Inherits DBFile
        Private buffer As FileBuffers.Sveitarfelag_AM0004P
        Private parent As Sveitarfelag
        ''' <summary>
        ''' Key table reused by ChainKey, DeleteByKey and Seek. Callers set ASSVNR and KeyPartCount
        ''' 1, so only that one key field is matched.
        ''' </summary>
        Public KeyAM0004P1 As FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key
        Public KezAM0004P1 As FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key

        Public Sub New(ByVal parent As Sveitarfelag, ByVal fileName As String, ByVal memberName As String, ByVal waitRecord As Integer, ByVal recordFormat As String, ByVal userOpen As Boolean, ByVal blockingFactor As Integer, ByVal commitControl As String, ByVal importOpen As String, ByVal fieldNaming As String, ByVal netBlock As Boolean, ByVal addRecords As Boolean, ByVal openAction As System.Action)
            MyBase.New("AM0004P", fileName, memberName, waitRecord, recordFormat, userOpen, blockingFactor, commitControl, importOpen, fieldNaming, netBlock, addRecords, openAction)
            Me.parent = parent
        End Sub

        ''' <summary>
        ''' Creates the buffer and the key tables. The populate overrides depend on the buffer
        ''' assigned here.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As AdgDataSet
            Me.buffer = New FileBuffers.Sveitarfelag_AM0004P()
            KeyAM0004P1 = New FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key()
            KezAM0004P1 = New FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Copies the form's fields into the record before the file writes or updates it.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal recordFormat As String)
            Dim rec As FileBuffers.Sveitarfelag_AM0004P.AM0004P1 = Me.buffer.AM0004P1Format
            Dim form As Sveitarfelag = parent
            rec.ASSVNR = form.ASSVNR
            rec.ASSVFE = form.ASSVFE
            rec.ASSVTG = form.ASSVTG
        End Sub

        ''' <summary>
        ''' Upper-cases the caller's field names in place, then copies only the fields that are
        ''' named. The loop body runs before its test, so the array needs at least one name.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal recordFormat As String, ByVal fields() As String)
            Dim rec As FileBuffers.Sveitarfelag_AM0004P.AM0004P1 = Me.buffer.AM0004P1Format
            Dim form As Sveitarfelag = parent
            Dim i9 As Integer = 0
            Do
                fields(i9) = fields(i9).ToUpper()
                i9 += 1
            Loop While (i9 < fields.Length)
            If Array.IndexOf(fields, "ASSVNR") >= 0 Then
                rec.ASSVNR = form.ASSVNR
            End If
            If Array.IndexOf(fields, "ASSVFE") >= 0 Then
                rec.ASSVFE = form.ASSVFE
            End If
            If Array.IndexOf(fields, "ASSVTG") >= 0 Then
                rec.ASSVTG = form.ASSVTG
            End If
        End Sub

        ''' <summary>
        ''' Copies a record that was just read into the form's fields.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim rec As FileBuffers.Sveitarfelag_AM0004P.AM0004P1 = Me.buffer.AM0004P1Format
            Dim form As Sveitarfelag = parent
            form.ASSVNR = rec.ASSVNR
            form.ASSVFE = rec.ASSVFE
            form.ASSVTG = rec.ASSVTG
        End Sub

        ''' <summary>
        ''' Blanks the fields to their fixed widths. With keepKeys set, ASSVNR keeps its value so
        ''' the key can be reused.
        ''' </summary>
        Friend Sub ClearAM0004P1(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            With parent
                If Not keepKeys Then
                    .ASSVNR = "    "
                End If
                .ASSVFE = "                              "
                .ASSVTG = "                              "
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Memory file with four fields that backs the grid. It uses the same form-field binding as
    ''' AM0004P_f.
    ''' </summary>
    Private Class MemSvfe_f
        Inherits MemoryFile
        Private buffer As MemoryFileBuffers.Sveitarfelag_MemSvfe
        Private parent As Sveitarfelag

        Public Sub New(ByVal parent As Sveitarfelag)
            MyBase.New("MemSvfe")
            Me.parent = parent
        End Sub

        Protected Overrides Function allocateBuffer() As AdgDataSet
            Me.buffer = New MemoryFileBuffers.Sveitarfelag_MemSvfe()
            Return buffer
        End Function

        ''' <summary>
        ''' Trailing blanks are trimmed when a row is stored. Example: "12  " is stored as "12".
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal recordFormat As String)
            Dim rec As MemoryFileBuffers.Sveitarfelag_MemSvfe.MemFileFmt = Me.buffer.mFmt
            Dim form As Sveitarfelag = parent
            rec.mSvfe = form.mSvfe.TrimEnd()
            rec.mSveitarf = form.mSveitarf.TrimEnd()
            rec.mSveittgf = form.mSveittgf.TrimEnd()
            rec.mRRN1 = form.mRRN1
        End Sub

        Protected Overrides Sub populateBufferWithFields(ByVal recordFormat As String, ByVal fields() As String)
            Dim rec As MemoryFileBuffers.Sveitarfelag_MemSvfe.MemFileFmt = Me.buffer.mFmt
            Dim form As Sveitarfelag = parent
            Dim i9 As Integer = 0
            Do
                fields(i9) = fields(i9).ToUpper()
                i9 += 1
            Loop While (i9 < fields.Length)
            If Array.IndexOf(fields, "MSVFE") >= 0 Then
                rec.mSvfe = form.mSvfe.TrimEnd()
            End If
            If Array.IndexOf(fields, "MSVEITARF") >= 0 Then
                rec.mSveitarf = form.mSveitarf.TrimEnd()
            End If
            If Array.IndexOf(fields, "MSVEITTGF") >= 0 Then
                rec.mSveittgf = form.mSveittgf.TrimEnd()
            End If
            If Array.IndexOf(fields, "MRRN1") >= 0 Then
                rec.mRRN1 = form.mRRN1
            End If
        End Sub

        Protected Overrides Sub populateFields()
            Dim rec As MemoryFileBuffers.Sveitarfelag_MemSvfe.MemFileFmt = Me.buffer.mFmt
            Dim form As Sveitarfelag = parent
            ' Pads or cuts the values back to widths 4, 30 and 30, so "12" returns to the form at
            ' its 4-character width.
            form.mSvfe = FixedString.AdjustRightLength(rec.mSvfe, 4)
            form.mSveitarf = FixedString.AdjustRightLength(rec.mSveitarf, 30)
            form.mSveittgf = FixedString.AdjustRightLength(rec.mSveittgf, 30)
            form.mRRN1 = rec.mRRN1
        End Sub

        Friend Sub ClearMemFileFmt(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            With parent
                ' Fields are cleared only when clearAll is True. Otherwise the current values remain.
                If clearAll Then
                    .mSvfe = "    "
                    .mSveitarf = "                              "
                    .mSveittgf = "                              "
                    .mRRN1 = 0D
                End If
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Restarts the close timer, empties MemSvfe, then reads AM0004P forward from its current
    ''' position. Refresh_Grid sets that position beforehand with Seek.
    ''' </summary>
    Private Sub LoadGrid()
        UpDateTimer()
        mRRN1 = 0D
        MemSvfe.DataSet.Clear()
        Dim RN As Integer = 0
        ' RN runs from 0 to 500, so at most 501 rows are loaded. End of file stops the loop
        ' sooner.
        While RN <= 500
            AM0004P.ReadSeq("*FILE", False, False)
            If AM0004P.IsEof Then
                Exit While
            End If
            ' ReadSeq has just filled the AS fields through populateFields. They are copied into
            ' the memory-file fields that Write takes from.
            mSvfe = ASSVNR
            mSveitarf = ASSVFE
            mSveittgf = ASSVTG
            ' Counts 1, 2, 3 and so on for each row in this pass. Five packed digits hold the
            ' maximum of 501.
            mRRN1 = FixedDecimal.Truncate(mRRN1 + 1D, 5, 0, False)
            MemSvfe.Write("MemFileFmt", mp)
            RN += 1
        End While
    End Sub

    ''' <summary>
    ''' Does nothing unless the edit panel is visible. Convert.ToInt32(True) is 1, so a visible
    ''' panel gives "1" and the comparison returns 0.
    ''' </summary>
    Private Sub LoadData()
        If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(groupbox1.Visible)), Convert.ToString("1"c)) = 0 Then
            ' Needs at least one selected row. The number is read from that row's wRRN1 cell.
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGridSvfe.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False)
            ' Fetching by row number fills mSvfe, mSveitarf and mSveittgf through populateFields.
            ' The key keeps its 4-character padding, while the names are trimmed for display.
            MemSvfe.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)
            txtwSvfe.Text = mSvfe
            txtwSveitarf.Text = mSveitarf.Trim()
            TxtwSveittgf.Text = mSveittgf.Trim()
        End If
    End Sub

    ''' <summary>
    ''' Moves the edit boxes into the AS fields at record width. The names are trimmed first; the
    ''' key text is not.
    ''' </summary>
    Private Sub LoadFields()
        ASSVNR = FixedString.AdjustRightLength(txtwSvfe.Text, 4)
        ASSVFE = FixedString.AdjustRightLength(txtwSveitarf.Text.Trim(), 30)
        ASSVTG = FixedString.AdjustRightLength(TxtwSveittgf.Text.Trim(), 30)
    End Sub

    ''' <summary>
    ''' Fetches the record by the key in the edit box and, if it is found, updates it with the
    ''' edited values.
    ''' </summary>
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnChange.Click
        ASSVNR = FixedString.AdjustRightLength(txtwSvfe.Text, 4)
        ' "%error" is cleared before each call. Afterwards it becomes true if it was already true
        ' or if the result indicator is not "0".
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key = DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
        key.ASSVNR = ASSVNR
        key.KeyPartCount = 1
        Dim resultInd As Char = "0"c
        AM0004P.ChainKey("*FILE", CType(key, AdgKeyTable), False, resultInd)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), resultInd <> "0"c, True))
        If AM0004P.IsFound Then
            ' This must follow ChainKey. The chain overwrote the AS fields with the stored record,
            ' and loading here puts the user's edits back before Update.
            LoadFields()
            ' Cleared again so that only Update's result decides which message is shown.
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            AM0004P.Update("*FILE", mp, resultInd)
            Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), resultInd <> "0"c, True))
            If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að breyta færslu !", "Uppfærsluvilla", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Else
                ' ASSVNR still holds the changed key, so Refresh_Grid positions the file there
                ' before reloading.
                Refresh_Grid()
                Msg.Text = "Búið að uppfæra færsluna"
                groupbox1.Visible = False
            End If
        Else
            MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnAdd.Click
        LoadFields()
        'Add a new row in the AM0004P file
        'If not exist !
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim resultInd As Char = "0"c
        ' Write takes its values from the AS fields that LoadFields just set, through
        ' populateBuffer. A non-"0" result indicator shows the failure message.
        AM0004P.Write("AM0004P1", mp, resultInd)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), resultInd <> "0"c, True))
        If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
            MessageBox.Show(Me, "Færslu ekki bætt við!", "Villa - Færsla þegar til", _
            MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            Msg.Text = "Færsla var stofnuð"
            groupbox1.Visible = False
            Refresh_Grid()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' Only ASSVNR from LoadFields is used for the delete. The name fields are set but play no
        ' part.
        LoadFields()
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key = DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
        key.ASSVNR = ASSVNR
        key.KeyPartCount = 1
        Dim resultInd As Char = "0"c
        ' Deletes by the single-part key. A non-"0" indicator is reported with the not-found
        ' message.
        AM0004P.DeleteByKey("AM0004P1", CType(key, AdgKeyTable), resultInd)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), resultInd <> "0"c, True))
        If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
            MessageBox.Show(Me, "Færslu ekki eytt !", "Villa - Fann ekki færsluna", _
            MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            Msg.Text = "Færslu var eytt"
            groupbox1.Visible = False
            Refresh_Grid()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Positions AM0004P by Seek against the current ASSVNR, then reloads the grid from that
    ''' position. The Seek result goes into "%error" but decides nothing here.
    ''' </summary>
    Private Sub Refresh_Grid()
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As FileBuffers.Sveitarfelag_AM0004P.AM0004P1.Key = DirectCast(AM0004P, AM0004P_f).KeyAM0004P1
        key.ASSVNR = ASSVNR
        key.KeyPartCount = 1
        Dim resultInd As Char = "0"c
        AM0004P.Seek("*FILE", CType(key, AdgKeyTable), 47, resultInd)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), If(Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))), resultInd <> "0"c, True))
        LoadGrid()
    End Sub

    Private Sub tbxSvfe_TextChanged_1(ByVal sender As System.Object, ByVal e As EventArgs) Handles tbxSvfe.TextChanged
        ' Every keystroke repositions the grid. The typed text is padded or cut to 4 characters
        ' before it is used as the key.
        ASSVNR = FixedString.AdjustRightLength(tbxSvfe.Text, 4)
        Refresh_Grid()
    End Sub

    Private Sub dataGridSvfe_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dataGridSvfe.CellMouseClick
        ' Saves the clicked row index. LoadData then refreshes the edit boxes only if the panel is
        ' already open.
        wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGridSvfe.CurrentRow.Index), 5, 0, False)
        LoadData()
    End Sub

    ''' <summary>
    ''' A plain click in the grid closes the edit panel, and the message points the user to the
    ''' right-click menu.
    ''' </summary>
    Private Sub dataGridSvfe_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dataGridSvfe.MouseClick
        groupbox1.Visible = False
        Msg.Text = "Hægri smella á valda línu = Valmynd"
    End Sub

    ''' <summary>
    ''' Change mode: the key box is disabled, so btnChange always updates the record whose key was
    ''' loaded.
    ''' </summary>
    Private Sub toolStripMnuBreyta_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles toolStripMnuBreyta.Click
        groupbox1.Text = "Breyta póstfangi"
        txtwSvfe.Enabled = False
        txtwSveitarf.Enabled = True
        TxtwSveittgf.Enabled = True
        Msg.Text = "Nú er hægt að breyta gildinu"
        groupbox1.Visible = True
        ' Must come after the panel is made visible, because LoadData does nothing while it is
        ' hidden.
        LoadData()
        txtwSveitarf.SelectAll()
        txtwSveitarf.Focus()
        btnAdd.Visible = False
        btnChange.Visible = True
        btnDelete.Visible = False
    End Sub

    Private Sub toolStripMnuNy_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles toolStripMnuNy.Click
        groupbox1.Text = "Stofna sveitarfélag"
        ' The boxes start as one space. LoadFields trims the names to blank, but the key " " is
        ' only padded.
        txtwSvfe.Text = " "
        txtwSveitarf.Text = " "
        TxtwSveittgf.Text = " "
        txtwSvfe.Enabled = True
        txtwSveitarf.Enabled = True
        TxtwSveittgf.Enabled = True
        Msg.Text = "Settu inn ný gildi í svæðin"
        groupbox1.Visible = True
        txtwSvfe.SelectAll()
        txtwSvfe.Focus()
        btnAdd.Visible = True
        btnChange.Visible = False
        btnDelete.Visible = False
    End Sub

    ''' <summary>
    ''' Delete mode: all boxes are read-only, so btnDelete uses exactly the key that LoadData filled
    ''' in.
    ''' </summary>
    Private Sub toolStripMnyEyda_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles toolStripMnyEyda.Click
        groupbox1.Text = "Eyða póstnúmeri"
        txtwSvfe.Enabled = False
        txtwSveitarf.Enabled = False
        TxtwSveittgf.Enabled = False
        Msg.Text = "Staðfesta m.þ.a. smella á hnappinn"
        groupbox1.Visible = True
        ' Same order rule as in change mode: the panel is shown first, so LoadData fills the
        ' boxes.
        LoadData()
        btnAdd.Visible = False
        btnChange.Visible = False
        btnDelete.Visible = True
    End Sub

    Private Sub dataGridSvfe_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dataGridSvfe.CellFormatting
    End Sub

    ''' <summary>
    ''' Disabling and then re-enabling the timer restarts its countdown from the global interval.
    ''' </summary>
    Private Sub UpDateTimer()
        timer1.Enabled = False
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires once a full interval passes without a grid reload restarting the timer.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As EventArgs) Handles timer1.Tick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets every fixed-width field to blanks of its width and creates the file objects. AM0004P is
    ''' only constructed here and is opened in Load, while MemSvfe is opened here.
    ''' </summary>
    Private Sub New_Sveitarfelag()
        ASSVNR = "    "
        ASSVFE = "                              "
        ASSVTG = "                              "
        AM0004P = New AM0004P_f(Me, "AMFIL/AM0004P", "*FIRST", 0, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        mSvfe = "    "
        mSveitarf = "                              "
        mSveittgf = "                              "
        MemSvfe = New MemSvfe_f(Me)
        MemSvfe.Open()
        BakColorGrar = New DataGridViewCellStyle()
        BakcolorHvitur = New DataGridViewCellStyle()
    End Sub

End Class
End Namespace
