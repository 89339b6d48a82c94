Imports System.Threading
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Postnumer
    <FixedDecimalType2Attribute(5, 0, FixedDecimalType2Attribute.DecimalKind.Zoned)> Private wlina As Decimal   'Númer á línunni hámarksgildi = 99999 ( 5 lengd, 0 aftan við)
    <FixedDecimalType2Attribute(5, 0, FixedDecimalType2Attribute.DecimalKind.Zoned)> Private cRRN1 As Decimal   'Númer á tímabundnum gesti í minnistöflu

    <DimArrayTypeAttribute(New Integer() {100})> <IndicatorTypeAttribute()> Protected ln() As Char     '100 stk valkvæði sem fá gildið = '0'
    <IndicatorTypeAttribute()> Protected lo As Char = "0"c
    <IndicatorTypeAttribute()> Protected lp As Char = "0"c

    ' Skilgreining á upplýsingunum ->  Database
    <FixedDecimalType2Attribute(3, 0, FixedDecimalType2Attribute.DecimalKind.Zoned)> Private APPONR As Decimal 'Póstnúmer
    ''' <summary>
    ''' 21 characters, matching txtwPostfang.MaxLength. The 3-digit codes match MaxLength 3 on both
    ''' code boxes.
    ''' </summary>
    <CharTypeAttribute(21)> Private APPOST As String 'Póstfang 21 stafir
    <FixedDecimalType2Attribute(3, 0, FixedDecimalType2Attribute.DecimalKind.Zoned)> Private APUMBO As Decimal 'Svæðisnúmer

    Private AM0005P As DBFile

    'Memory-file í minni
    <CharTypeAttribute(21)> Private mPostfang As String 'Póstfang 21 stafir
    <FixedDecimalType2Attribute(3, 0, FixedDecimalType2Attribute.DecimalKind.Packed)> Private mPonr As Decimal 'Póstnúmer
    <FixedDecimalType2Attribute(5, 0, FixedDecimalType2Attribute.DecimalKind.Zoned)> Private mRRN1 As Decimal

    'Innihald
    Private MemPonr As MemoryFile

    Private BakColorGrar As DataGridViewCellStyle
    Private BakcolorHvitur As DataGridViewCellStyle

    Public Sub New()

        ' initialiserar óbreytilegar variable
        ln = New Char(99) {}
        Dim X As Integer

        Do Until X > 99
            ln(X) = "0"c
            X = X + 1
        Loop

        ' mn must run before InitializeComponent and the lines below. It creates the database
        ' file, the memory file and both cell styles, so setting BackColor on a style before this
        ' call would hit Nothing.
        mn()                        'Kallar á hér fyrir innbyggða initializeComponent ->

        ' The InitializeComponent() call is required for Windows Forms designer support.
        InitializeComponent()

        BakColorGrar.BackColor = Color.LightGray    'Grár litur
        BakcolorHvitur.BackColor = Color.White      'Hvítur litur
        ' IconTitleFont follows the Windows setting. SystemEvents_UserPreferenceChanged reapplies
        ' it when window preferences change.
        Me.Font = SystemFonts.IconTitleFont     'Bara til að láta nota windows-fontinn og ekki breytast ef notandinn sjálfur breytir litum.
        AddHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged

    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        CenterToScreen()                        'Gera fyrir aðra skjái en aðalskjár
        Cursor = Cursors.WaitCursor

        'Setur timerinn í gang
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)         ' Skilgreint í 'Globals' Timeout fyrir form (timer) í ms (.001 sek)
        timer1.Start()                            'Start timer-inn

        'Opna Póstnúmeraskrána (database)
        AM0005P.Open(Globals.FerliDB, AccessMode.RWCD, False, False, ServerCursors.Default)
        MemPonr.Open()
        'Setur póstnúmeraskrá sem undirliggjandi upplýsingar í grid-inn
        LoadGrid()
        ' Bound after LoadGrid has filled the table.
        dataGridPonr.DataSource = MemPonr.DataSet.Tables(0)         'Toppurinn á minnistöflunni (Table(0))
        Cursor = Cursors.Default
        tbxPonr.Focus()

    End Sub

    Private Sub SystemEvents_UserPreferenceChanged(sender As Object, e As Microsoft.Win32.UserPreferenceChangedEventArgs)
        If e.Category = Microsoft.Win32.UserPreferenceCategory.Window Then
            Me.Font = SystemFonts.IconTitleFont     'Bara til að láta nota windows-fontinn og ekki breytast ef notandinn sjálfur breytir litum.
        End If
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MemPonr.Close()
        AM0005P.Close()
        ' SystemEvents is static. Without removing the handler, the closed form stays referenced
        ' and still receives preference changes.
        RemoveHandler Microsoft.Win32.SystemEvents.UserPreferenceChanged, AddressOf SystemEvents_UserPreferenceChanged

    End Sub

    Private Sub tbxPonr_TextChanged(sender As Object, e As EventArgs) Handles tbxPonr.TextChanged
        ' Skips text that compares equal to a single blank. Each keystroke seeks again, so typing
        ' 1, 10, 101 repositions the grid three times.
        If HelperFunctions.CompareStrings(tbxPonr.Text, " ") <> 0 Then
            ' Truncated to 3 integer digits, the width of APPONR and of the key.
            APPONR = FixedDecimal.Truncate(AVRConvert.ToDecimal(tbxPonr.Text), 3, 0, False)
            Refresh_Grid()
        End If
    End Sub

    Private Sub Refresh_Grid()
        ' The "%error" slot is a per-thread flag. It is cleared before each file operation, then a
        ' non-'0' result is OR'd in, so the check reads only this operation.
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As DbBuffers.Postnumer_AM0005P.AM0005P1.Key = TryCast(AM0005P, AM0005P_f).KeyAM0005P1
        key.APPONR = APPONR
        ' Only the first key part, APPONR, is used for positioning.
        key.KeyPartCount = 1
        Dim result As Char = "0"c
        AM0005P.Seek("*FILE", TryCast(AM0005P, AM0005P_f).KeyAM0005P1, 47, result)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse result <> "0"c)
        LoadGrid()      'Les úr skránni inn í gridinn
    End Sub

    Private Sub LoadGrid()
        UpDateTimer()

        ' Numbering restarts at 1 on every load, in step with the order rows are written into the
        ' cleared memory file. LoadData chains by this number, so the two must stay in step.
        mRRN1 = 0                                       'Númer á gestinum í gridnum
        MemPonr.DataSet.Clear()

        Dim I As Integer
        ' 0 To 500 reads at most 501 records from wherever the file is positioned. Codes past that
        ' do not show until the user seeks further on.
        For I = 0 To 500                                    'Setur í gridinn allt að 501 línu af póstnúmerum í minni
            AM0005P.ReadSeq("*FILE", False, False)
            If AM0005P.IsEof Then Exit For
            mPonr = APPONR                    'PONR > Memory
            mPostfang = APPOST                'Postfang > Memory
            ' Counts from 1 to at most 501, well inside 5 digits.
            mRRN1 = FixedDecimal.Truncate(mRRN1 + 1, 5, 0, False)                 'Númer á gestinum í gridnum
            MemPonr.Write("MemFileFmt", ln)   'Skrifar inn á minnisskrá
        Next I

    End Sub

    Private Sub LoadData()

        ' Records are fetched only while the edit panel is showing, so grid clicks with the panel
        ' hidden load nothing. That is why the menu handlers make the panel visible before they
        ' call this.
        If HelperFunctions.CompareStrings(Convert.ToString(Convert.ToInt32(groupbox1.Visible)), Convert.ToString("1"c)) = 0 Then
            'Sækja sömu færslu og smellt er á og setur gildin inn í TextBox
            cRRN1 = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGridPonr.SelectedRows(0).Cells("wRRN1").Value.ToString()), 5, 0, False) 'Fær gildi rrn1 úr grid
            MemPonr.ChainRRN("*FILE", AVRConvert.ToInt32(cRRN1), False)                'Chain með RRN í memory-file til að ná í gögn
            txtwPonr.Text = FixedDecimal.ConvertToString(mPonr, 3, 0, False)      'Memory > Póstnúmer
            txtwPostfang.Text = mPostfang.Trim()                ' Memory > Póstfang
        End If

    End Sub

    Private Sub LoadFields()
        'Aðgerð: Tekur upplýsingar úr viðhaldsskermi og setur þær í pakkann

        APPONR = FixedDecimal.Truncate(AVRConvert.ToDecimal(txtwPonr.Text), 3, 0, False)      'Póstnúmer > Database
        APPOST = FixedString.AdjustRightLength(txtwPostfang.Text.Trim(), 21) 'Póstfang > Database
    End Sub

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        'Breytir gögnum

        APPONR = FixedDecimal.Truncate(AVRConvert.ToDecimal(txtwPonr.Text), 3, 0, False)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As DbBuffers.Postnumer_AM0005P.AM0005P1.Key = TryCast(AM0005P, AM0005P_f).KeyAM0005P1
        key.APPONR = APPONR
        key.KeyPartCount = 1
        Dim result As Char = "0"c
        AM0005P.ChainKey("*FILE", TryCast(AM0005P, AM0005P_f).KeyAM0005P1, False, result)  'fær gögn úr Database
        Thread.SetData(Thread.GetNamedDataSlot("%error"), Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse result <> "0"c)

        If AM0005P.IsFound Then                       'Finna færsluna 
            ' LoadFields overwrites only APPONR and APPOST. APUMBO keeps the value the chain just
            ' read, so Update writes it back unchanged.
            LoadFields()                                'Setja breytt gildi í pakkann
            ' Reset here so the chain's result does not count, and the flag below reflects only
            ' the update.
            Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
            AM0005P.Update("*FILE", ln, result)          'Uppfæri Database úr pakka
            Thread.SetData(Thread.GetNamedDataSlot("%error"), Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse result <> "0"c)

            If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then
                MessageBox.Show(Me, "Ekki var hægt að breyta færslu !", "Uppfærsluvilla",
                MessageBoxButtons.OK, MessageBoxIcon.Error,
                MessageBoxDefaultButton.Button1)
            Else
                ' APPONR still holds the changed code, so the grid reloads from that code's
                ' position.
                Refresh_Grid()
                Msg.Text = "Búið að uppfæra færsluna"
                groupbox1.Visible = False
            End If
        Else 'Not Found
            MessageBox.Show(Me, "Færsla fannst ekki ...", "Villa við uppfærslu á færslu",
            MessageBoxButtons.OK, MessageBoxIcon.None,
            MessageBoxDefaultButton.Button1)

        End If
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        'Setja nýja færslu inn

        LoadFields()                'Bæta gögnum í pakka
        APUMBO = 0
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim result As Char = "0"c
        AM0005P.Write("AM0005P1", ln, result)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse result <> "0"c)
        If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then                                  'Koma villu ef sama færsla er til 
            MessageBox.Show(Me, "Færslu ekki bætt við!", "Villa - Færsla þegar til",
            MessageBoxButtons.OK, MessageBoxIcon.Error,
            MessageBoxDefaultButton.Button1)
        Else
            Msg.Text = "Færsla var stofnuð"
            groupbox1.Visible = False
            ' The grid reloads from the position of the code just added.
            Refresh_Grid()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        'Eyða
        LoadFields()                'Bæta gögnum í pakka
        Thread.SetData(Thread.GetNamedDataSlot("%error"), False)
        Dim key As DbBuffers.Postnumer_AM0005P.AM0005P1.Key = TryCast(AM0005P, AM0005P_f).KeyAM0005P1
        key.APPONR = APPONR
        key.KeyPartCount = 1
        Dim result As Char = "0"c
        AM0005P.DeleteByKey("AM0005P1", TryCast(AM0005P, AM0005P_f).KeyAM0005P1, result)
        Thread.SetData(Thread.GetNamedDataSlot("%error"), Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) OrElse result <> "0"c)

        If Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%error"))) Then                                  'Koma villu ef færslan fannst ekki
            MessageBox.Show(Me, "Færslu ekki eytt !", "Villa - Fann ekki færsluna",
            MessageBoxButtons.OK, MessageBoxIcon.Error,
            MessageBoxDefaultButton.Button1)
        Else
            Msg.Text = "Færslu var eytt"
            groupbox1.Visible = False
            ' The grid reloads from the key position of the code just deleted.
            Refresh_Grid()
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Loka glugganum og fara til baka
        Close()
    End Sub

    Private Sub dataGridPonr_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridPonr.CellMouseClick
        'Birtir það sem valið er á grid
        wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGridPonr.CurrentRow.Index), 5, 0, False)            'Valin lína á grid
        LoadData()                          'Loada gögnum
    End Sub

    Private Sub dataGridPonr_MouseClick(sender As Object, e As MouseEventArgs) Handles dataGridPonr.MouseClick
        groupbox1.Visible = False
        Msg.Text = "Hægri smella á valda línu = Valmynd"
    End Sub

    Private Sub toolStripMnuBreyta_Click(sender As Object, e As EventArgs) Handles toolStripMnuBreyta.Click
        'Breytir póstfanginu - og sendir gögn í kassann.

        groupbox1.Text = "Breyta póstfangi"           'Heiti á groupbox
        ' The code is locked so the key chained in btnChange_Click is the one loaded from the
        ' selected row.
        txtwPonr.Enabled = False                      'Lokað svæði
        txtwPostfang.Enabled = True
        Msg.Text = "Nú er hægt að breyta gildinu"     'Leiðbeining á msg (label)
        groupbox1.Visible = True                      'Birta undir tökkum
        LoadData()                                    'Sækja gögn og sendir á skjá
        txtwPostfang.SelectAll()
        txtwPostfang.Focus()
        btnAdd.Visible = False
        btnChange.Visible = True
        btnDelete.Visible = False

    End Sub 'Breyta póstfangi

    Private Sub dataGridPonr_DoubleClick(sender As Object, e As EventArgs) Handles dataGridPonr.DoubleClick
        'Birtir það sem valið er á grid
        wlina = FixedDecimal.Truncate(AVRConvert.ToDecimal(dataGridPonr.CurrentRow.Index), 5, 0, False)            'Valin lína á grid
        LoadData()                          'Loada gögnum
    End Sub

    Private Sub toolStripMnuNy_Click(sender As Object, e As EventArgs) Handles toolStripMnuNy.Click
        'Stofna nýtt póstfang
        groupbox1.Text = "Stofna póstnúmer"         'Heiti á groupbox
        txtwPonr.Text = " "                           'Hreinna gildi
        txtwPostfang.Text = " "                       'Hreinna gildi
        txtwPonr.Enabled = True                       'Opið svæði
        txtwPostfang.Enabled = True
        Msg.Text = "Settu inn ný gildi í svæðin"     'Leiðbeining á msg (label)
        groupbox1.Visible = True                      'Birta undir tökkum
        txtwPonr.Focus()
        btnAdd.Visible = True
        btnChange.Visible = False
        btnDelete.Visible = False
    End Sub

    Private Sub toolStripMnyEyda_Click(sender As Object, e As EventArgs) Handles toolStripMnyEyda.Click
        'Eyða póstnúmeri

        groupbox1.Text = "Eyða póstnúmeri"            'Heiti á groupbox
        ' Both fields are locked, so the delete uses only the code loaded from the selected row.
        txtwPonr.Enabled = False                      'Lokað svæði
        txtwPostfang.Enabled = False
        Msg.Text = "Staðfesta m.þ.a. smella á hnappinn"   'Leiðbeining á msg (label)
        groupbox1.Visible = True                      'Birta undir tökkum
        LoadData()                                    'Sækja gögn og sendir á skjá
        btnAdd.Visible = False
        btnChange.Visible = False
        btnDelete.Visible = True
    End Sub

    Private Sub dataGridPonr_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dataGridPonr.CellFormatting

    End Sub


    Private Sub tbxPonr_GotFocus(sender As Object, e As EventArgs) Handles tbxPonr.GotFocus

        groupbox1.Visible = False
        Msg.Text = "Hægri smella á valda línu = Valmynd"
    End Sub

    ''' <summary>
    ''' Disabling and re-enabling restarts the countdown. LoadGrid calls this, so every search or
    ''' reload postpones the timeout. The interval is in milliseconds.
    ''' </summary>
    Private Sub UpDateTimer()
        'Þetta er tengt timer1 og stillir time-out
        timer1.Enabled = False
        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Close goes through FormClosing, which closes both files and unhooks the system event.
    ''' </summary>
    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick
        'Tengt UpDateTimer-falli - aðgerðin sem er framkvæmd þegar tíminn rennur út
        Close()     'Fara til baka
    End Sub

    Private Sub mn()
        ' initialiserar breytilegar breytur
        APPOST = "                     "
        AM0005P = New AM0005P_f(Me, "AMFIL/AM0005P", "*FIRST", 0, "*FILE",
            True, -2, "*NONE", "*NONE", "*NAME",
            False, True, Nothing)
        mPostfang = "                     "
        MemPonr = New MemPonr_f(Me)
        MemPonr.Open()
        BakColorGrar = New DataGridViewCellStyle()
        BakcolorHvitur = New DataGridViewCellStyle()
    End Sub

    ''' <summary>
    ''' Maps between the form's APPONR, APPOST and APUMBO fields and the record buffer.
    ''' populateBuffer copies form to buffer, and populateFields copies buffer back to the form
    ''' after a read.
    ''' </summary>
    Private Class AM0005P_f
        Inherits DBFile
        Private buffer As DbBuffers.Postnumer_AM0005P
        Private parent As Postnumer
        Public KeyAM0005P1 As DbBuffers.Postnumer_AM0005P.AM0005P1.Key
        Public KezAM0005P1 As DbBuffers.Postnumer_AM0005P.AM0005P1.Key

        Public Sub New(ByVal t As Postnumer, ByVal library As String, ByVal jrn As String, ByVal minEntLen As Integer, ByVal memberName As String, ByVal grantUpdate As Boolean, ByVal commitment As Integer, ByVal whereCondition As String, ByVal orderBy As String, ByVal namingConv As String,
                                ByVal activateGroup As Boolean, ByVal ignoreOpenException As Boolean, ByVal errorHandler As Action)
            MyBase.New("AM0005P", library, jrn, minEntLen, memberName, grantUpdate, commitment, whereCondition, orderBy, namingConv, activateGroup, ignoreOpenException, errorHandler)
            parent = t
        End Sub

        Protected Overrides Function allocateBuffer() As AdgDataSet
            buffer = New DbBuffers.Postnumer_AM0005P()
            KeyAM0005P1 = New DbBuffers.Postnumer_AM0005P.AM0005P1.Key()
            KezAM0005P1 = New DbBuffers.Postnumer_AM0005P.AM0005P1.Key()
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(ByVal format As String)
            With buffer.AM0005P1Format
                .APPONR = parent.APPONR
                .APPOST = parent.APPOST
                .APUMBO = parent.APUMBO
            End With
        End Sub

        Protected Overrides Sub populateBufferWithFields(ByVal format As String, ByVal eligibleFields() As String)
            With buffer.AM0005P1Format
                Dim i As Integer = 0
                ' The body runs before the test, so eligibleFields must hold at least one name.
                ' Names are upper-cased in place so the matching below ignores case.
                Do
                    eligibleFields(i) = eligibleFields(i).ToUpper()
                    i += 1
                Loop While i < eligibleFields.Length
                If Array.IndexOf(eligibleFields, "APPONR") >= 0 Then .APPONR = parent.APPONR
                If Array.IndexOf(eligibleFields, "APPOST") >= 0 Then .APPOST = parent.APPOST
                If Array.IndexOf(eligibleFields, "APUMBO") >= 0 Then .APUMBO = parent.APUMBO
            End With
        End Sub

        Protected Overrides Sub populateFields()
            With buffer.AM0005P1Format
                parent.APPONR = .APPONR
                parent.APPOST = .APPOST
                parent.APUMBO = .APUMBO
            End With
        End Sub

        Friend Sub ClearAM0005P1(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            With parent
                If Not keepKeys Then
                    .APPONR = 0
                End If
                ' APPOST and APUMBO are cleared whatever the flags say.
                .APPOST = "                     "
                .APUMBO = 0
            End With
        End Sub

    End Class

    ''' <summary>
    ''' Memory file behind the grid. The grid columns bind to mPonr, mpostfang and mRRN1 through
    ''' DataPropertyName.
    ''' </summary>
    Private Class MemPonr_f
        Inherits MemoryFile
        Private buffer As MemoryFileBuffers.Postnumer_MemPonr
        Private parent As Postnumer

        Public Sub New(ByVal t As Postnumer)
            MyBase.New("MemPonr")
            parent = t
        End Sub

        Protected Overrides Function allocateBuffer() As AdgDataSet
            buffer = New MemoryFileBuffers.Postnumer_MemPonr()
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(ByVal format As String)
            With buffer.mFmt
                .mPonr = parent.mPonr
                ' Stored trimmed and padded back to 21 on read. A 4-letter name shows as 4 letters
                ' in the grid but returns to the form as 4 letters and 17 spaces.
                .mPostfang = parent.mPostfang.TrimEnd()
                .mRRN1 = parent.mRRN1
            End With
        End Sub

        Protected Overrides Sub populateBufferWithFields(ByVal format As String, ByVal eligibleFields() As String)
            With buffer.mFmt
                Dim i As Integer = 0
                Do
                    eligibleFields(i) = eligibleFields(i).ToUpper()
                    i += 1
                Loop While i < eligibleFields.Length
                If Array.IndexOf(eligibleFields, "MPONR") >= 0 Then .mPonr = parent.mPonr
                If Array.IndexOf(eligibleFields, "MPOSTFANG") >= 0 Then .mPostfang = parent.mPostfang.TrimEnd()
                If Array.IndexOf(eligibleFields, "MRRN1") >= 0 Then .mRRN1 = parent.mRRN1
            End With
        End Sub

        Protected Overrides Sub populateFields()
            With buffer.mFmt
                parent.mPonr = .mPonr
                parent.mPostfang = FixedString.AdjustRightLength(.mPostfang, 21)
                parent.mRRN1 = .mRRN1
            End With
        End Sub

        Friend Sub ClearMemFileFmt(ByVal clearFieldRef As Boolean, ByVal clearNonFieldRef As Boolean)
            With parent
                If clearNonFieldRef Then
                    .mPonr = 0
                    .mPostfang = "                     "
                    .mRRN1 = 0
                End If
            End With
        End Sub

    End Class

End Class
End Namespace
