' Code for the Utangards form, which records and shows entries for the person held in
' Globals.xgblKennitala. It checks whether IOKENN contains a non-digit, writes typed notes to
' AM0008P and "viewed" entries to AM0016P, and lists that person's AM0016P entries in
' dataGridLoggU through the in-memory file MemFileLoggU. Record fields (AM*, AL*) are class-level
' buffers, so each must be filled before the matching Write, and the key must be set before each
' read. The In.. properties map named indicators onto the shared zo array; In67 serves as the
' end-of-data flag. The other properties pad or truncate values before storing them in FRA, TIL,
' FDAGS and UDAGS.
Imports ASNA.VisualRPG.Runtime
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets wBokstafurIKennitolu to True if IOKENN holds any character outside "0".."9", and to
    ''' False otherwise. For "12a4", positions 1 and 2 set False, and position 3 sets True and
    ''' stops. An empty box exits at once and leaves the flag unchanged. i is a class-level field,
    ''' so it is left pointing at the last position examined, or one past the end.
    ''' </summary>
    Private Sub AthugaTolurIKennitolu()

        i = 1
        Do
            If IOKENN.Text.Length < i Then
                Exit Do
            End If

            If HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), "0") >= 0 AndAlso HelperFunctions.CompareStrings(HelperFunctions.DoBuiltInSubSt(IOKENN.Text, AVRConvert.ToInt32(i), 1), "9") <= 0 Then
                ' Textinn er tala 0-9
                wBokstafurIKennitolu = False
            Else
                wBokstafurIKennitolu = True
                Exit Do
            End If
            ' The counter is kept to three whole digits, matching its declared size.
            i = FixedDecimal.Truncate(i + 1, 3, 0, False)
        Loop

    End Sub

    Private Sub btnAddAnnall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAnnall.Click

        ' An empty or all-blank box is rejected (the comparison pads with blanks).
        If HelperFunctions.CompareStrings(txtAnnall.Text, "") = 0 Then
            MessageBox.Show(Me, "Þú þarft að setja einhvern texta í færsluna", "Texta vantar... ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            ' The note is built in the AM0008P record buffer: the current person's kennitala, the
            ' trimmed text padded or cut to 50 characters, the creation date and time, and the
            ' user name.
            AMKENN = Globals.xgblKennitala
            AMTEXT = FixedString.AdjustRightLength(txtAnnall.Text.Trim, 50)
            AMSTDD = System.DateTime.Now.Day
            AMSTMM = System.DateTime.Now.Month
            AMSTAA = System.DateTime.Now.Year
            ' The time is stored as the number HHmmss, so 14:05:09 becomes 140509.
            AMSTTT = FixedDecimal.Truncate(AVRConvert.ToDecimal(System.DateTime.Now.ToString("HHmmss")), 6, 0, False)
            AMSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim, 10)
            ' The running row number is kept to five digits and is increased before every write.
            xAMRRN1 = FixedDecimal.Truncate(xAMRRN1 + 1, 5, 0, False)
            ' The write sends whatever the AM fields hold at this moment, which is why all of them
            ' are assigned first.
            AM0008P.Write("AM0008P1", zo)

            ' Náum í nýjustu færslur meðhöndlara til að birta
            GetAnnall()
        End If

    End Sub


    Private Sub dataGrid1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGrid1.CellClick
        ' The clicked column index is saved globally for use elsewhere. A click on the row-header
        ' column gives the index -1.
        Globals.xgblDalkur = FixedDecimal.Truncate(AVRConvert.ToDecimal(e.ColumnIndex), 5, 0, False)
        groupBoxSimi.Visible = False
    End Sub


    Private Sub mnuAfritaNafn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfritaNafn.Click
        Clipboard.SetText(xATNAFN)
    End Sub


    Private Sub MnuAfritaLinu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAfritaLinu.Click

        ' The nationality field is appended only when it is not blank. Fields are separated by two
        ' spaces, with three after the name.
        If txtERikisfang.Text.Trim = "" Then
            ' SetDataObject with a single argument does not keep the data on the clipboard once
            ' the application exits.
            Clipboard.SetDataObject(xATKENN & "  " & xATNAFN.Trim & "   " & xATHEIM.Trim & "  " & txtEPostfang.Text.Trim)
        Else
            Clipboard.SetDataObject(xATKENN & "  " & xATNAFN.Trim & "   " & xATHEIM.Trim & "  " & txtEPostfang.Text.Trim & "  " & txtERikisfang.Text.Trim)
        End If

    End Sub

    Private Sub MnuAfritaKtolu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAfritaKtolu.Click
        Clipboard.SetText(xATKENN)
    End Sub


    Private Sub mnuAfritaKtoluNafn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfritaKtoluNafn.Click
        Clipboard.SetText(xATKENN & " " & xATNAFN.Trim)
    End Sub


    ''' <summary>
    ''' Disabling and then re-enabling the timer restarts its countdown. Each call therefore pushes
    ''' back the automatic close in timer1_Tick by Globals.xgblTimerTimi2 milliseconds. The value
    ''' must be greater than zero.
    ''' </summary>
    Private Sub UpDateTimer()
        timer1.Enabled = False

        timer1.Interval = AVRConvert.ToInt32(Globals.xgblTimerTimi2)
        timer1.Enabled = True
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Me.Close()
    End Sub

    Private Sub HreinsaEinst()
        ' Fields are reset to a single space rather than an empty string.
        lblKennitalaogNafn.Text = " "
        txtEHeimili.Text = " "
        txtEKyn.Text = " "
        txtEAldur.Text = " "
        txtEPostfang.Text = " "
        txtESvfelag.Text = " "
        txtESkattsvf.Text = " "
        txtERikisfang.Text = " "
        txtEUmbodsm.Text = " "
        txtAthugasemd1.Text = " "
        txtAthugasemd2.Text = " "
        txtEDagsBreytt.Text = " "
        txtEDagsNyskran.Text = " "
    End Sub

    ''' <summary>
    ''' Writes an AM0016P entry marking that the current person's record was viewed. GetLoggskra
    ''' reads these entries back. The user name here is padded to 20 characters, where AM0008P uses
    ''' 10.
    ''' </summary>
    Private Sub Logga_i_Annal()
        ALKENN = Globals.xgblKennitala
        ALTEXT = "Þjóðarsýn/U - Færsla skoðuð   "
        ALSTDD = System.DateTime.Now.Day
        ALSTMM = System.DateTime.Now.Month
        ALSTAA = System.DateTime.Now.Year
        ALSTTT = FixedDecimal.Truncate(AVRConvert.ToDecimal(DateTime.Now.ToString("HHmmss")), 6, 0, False)
        ALSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim, 20)
        AM0016P.Write("AM0016P1", zo)
    End Sub

    ''' <summary>
    ''' Runs for every formatted cell but sets style on the whole column. All columns turn gray, and
    ''' the columns headed "Stofnað" and "Klukkan" are also centred.
    ''' </summary>
    Private Sub dataGridLoggU_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dataGridLoggU.CellFormatting
        dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.ForeColor = Color.Gray
        dataGridLoggU.Columns(e.ColumnIndex).HeaderCell.Style.ForeColor = Color.Gray
        If HelperFunctions.CompareStrings(dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString, "Stofnað") = 0 Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ElseIf HelperFunctions.CompareStrings(dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString, "Klukkan") = 0 Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If

    End Sub

    ''' <summary>
    ''' Runs only when Globals.xgblBirtaLogg is "J". It reads every AM0016P entry whose first key
    ''' part equals the current kennitala, turns each one into a display row in MemFileLoggU, and
    ''' binds the grid to the result. In any other case the grid and its label are hidden.
    ''' </summary>
    Private Sub GetLoggskra()
        Dim TTTT As String = "      "
        If HelperFunctions.CompareStrings(Globals.xgblBirtaLogg, "J") = 0 Then
            ' The row counter and the in-memory rows are reset so that repeated calls do not
            ' append to the earlier list.
            xALRRN1 = 0
            MemFileLoggU.DataSet.Clear()
            With TryCast(AM0016P, AM0016P_f).KeyAM0016P1
                .ALKENN = Globals.xgblKennitala
                .KeyPartCount = 1
            End With
            ' Positions the file at the first record for this kennitala. The key is then set again
            ' before every ReadEqualKey, because the read uses it to match.
            AM0016P.Seek("*FILE", TryCast(AM0016P, AM0016P_f).KeyAM0016P1, 47)
            In67 = "0"c
            With TryCast(AM0016P, AM0016P_f).KeyAM0016P1
                .ALKENN = Globals.xgblKennitala
                .KeyPartCount = 1
            End With
            AM0016P.ReadEqualKey("*FILE", TryCast(AM0016P, AM0016P_f).KeyAM0016P1, False, False)
            ' End of data is assumed if the read set indicator 67 or the thread's "%eof" slot is
            ' true. In67 is then normalised to "1" or "0" to control the loop.
            Dim atEof As Boolean = In67 <> "0"c OrElse Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof")))
            In67 = If(atEof, "1"c, "0"c)
            dataGridLoggU.Visible = True
            label32.Visible = True
            While In67 = "0"c

                xALTEXT = MemUnit.MergeLeft(ALTEXT, xALTEXT)

                ' The date is built as dd.mm.yy from the record's day, month and the last two
                ' digits of the year, so 5, 3, 2024 gives "05.03.24".
                xALDAGS = FixedString.AdjustRightLength(ALSTDD.ToString("00") & "." & ALSTMM.ToString("00") & "." & HelperFunctions.DoBuiltInSubSt(ALSTAA.ToString("0000"), 3, 2), 8)
                xALSTUS = ALSTUS
                xALSTTT = "        "
                ' TTTT is first filled with zeros, then overlaid with the six-digit stored time.
                ' The digits are then split into pairs, so 143005 is shown as "14:30:05".
                TTTT = MemUnit.MergeRight("000000", TTTT)
                TTTT = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ALSTTT, 6, 0), TTTT)
                xALSTTT = FixedString.AdjustRightLength(HelperFunctions.DoBuiltInSubSt(TTTT, 1, 2) & ":" & HelperFunctions.DoBuiltInSubSt(TTTT, 3, 2) & ":" & HelperFunctions.DoBuiltInSubSt(TTTT, 5, 2), 8)
                ' Each shown row gets the next five-digit sequence number, starting from 1 on
                ' every call.
                xALRRN1 = FixedDecimal.Truncate(xALRRN1 + 1, 5, 0, False)
                MemFileLoggU.Write("MemFileLoggFmtU", zo)
                ' The flag is cleared before the next read so that only that read's result decides
                ' whether the loop continues.
                In67 = "0"c
                With TryCast(AM0016P, AM0016P_f).KeyAM0016P1
                    .ALKENN = Globals.xgblKennitala
                    .KeyPartCount = 1
                End With
                AM0016P.ReadEqualKey("*FILE", TryCast(AM0016P, AM0016P_f).KeyAM0016P1, False, False)
                atEof = In67 <> "0"c OrElse Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%eof")))
                In67 = If(atEof, "1"c, "0"c)
            End While
            ' The grid shows table 0 of the in-memory dataset. Clearing the selection prevents the
            ' first row from appearing selected.
            dataGridLoggU.DataSource = MemFileLoggU.DataSet.Tables(0)
            dataGridLoggU.ClearSelection()
        Else
            dataGridLoggU.Visible = False
            label32.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same column colouring and centring rules as dataGridLoggU_CellFormatting. It has
    ''' no Handles clause.
    ''' </summary>
    Private Sub dataGridLoggU_CellFormatting_1(sender As Object, e As DataGridViewCellFormattingEventArgs)
        dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.ForeColor = Color.Gray
        dataGridLoggU.Columns(e.ColumnIndex).HeaderCell.Style.ForeColor = Color.Gray
        If HelperFunctions.CompareStrings(dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString, "Stofnað") = 0 Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ElseIf HelperFunctions.CompareStrings(dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString, "Klukkan") = 0 Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If

    End Sub

    Private Sub MnuSimi_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MnuSimi.Opening
    End Sub

    ''' <summary>
    ''' Each In.. property reads and writes one slot of the shared zo array, indexed by the number
    ''' in its name. Setting one changes the indicator that file operations receive through zo.
    ''' </summary>
    Private Property In52 As Char
        Get
            Return zo(52)
        End Get
        Set(value As Char)
            zo(52) = value
        End Set
    End Property

    Private Property In53 As Char
        Get
            Return zo(53)
        End Get
        Set(value As Char)
            zo(53) = value
        End Set
    End Property

    Private Property In80 As Char
        Get
            Return zo(80)
        End Get
        Set(value As Char)
            zo(80) = value
        End Set
    End Property

    Private Property In77 As Char
        Get
            Return zo(77)
        End Get
        Set(value As Char)
            zo(77) = value
        End Set
    End Property

    Private Property In81 As Char
        Get
            Return zo(81)
        End Get
        Set(value As Char)
            zo(81) = value
        End Set
    End Property

    Private Property In33 As Char
        Get
            Return zo(33)
        End Get
        Set(value As Char)
            zo(33) = value
        End Set
    End Property

    Private Property In34 As Char
        Get
            Return zo(34)
        End Get
        Set(value As Char)
            zo(34) = value
        End Set
    End Property

    Private Property In82 As Char
        Get
            Return zo(82)
        End Get
        Set(value As Char)
            zo(82) = value
        End Set
    End Property

    Private Property In62 As Char
        Get
            Return zo(62)
        End Get
        Set(value As Char)
            zo(62) = value
        End Set
    End Property

    Private Property In60 As Char
        Get
            Return zo(60)
        End Get
        Set(value As Char)
            zo(60) = value
        End Set
    End Property

    Private Property In61 As Char
        Get
            Return zo(61)
        End Get
        Set(value As Char)
            zo(61) = value
        End Set
    End Property

    Private Property In55 As Char
        Get
            Return zo(55)
        End Get
        Set(value As Char)
            zo(55) = value
        End Set
    End Property

    Private Property In72 As Char
        Get
            Return zo(72)
        End Get
        Set(value As Char)
            zo(72) = value
        End Set
    End Property

    Private Property In78 As Char
        Get
            Return zo(78)
        End Get
        Set(value As Char)
            zo(78) = value
        End Set
    End Property

    Private Property In99 As Char
        Get
            Return zo(99)
        End Get
        Set(value As Char)
            zo(99) = value
        End Set
    End Property

    ''' <summary>
    ''' Used by GetLoggskra as the end-of-data indicator for AM0016P reads: "0" means a record was
    ''' read.
    ''' </summary>
    Private Property In67 As Char
        Get
            Return zo(67)
        End Get
        Set(value As Char)
            zo(67) = value
        End Set
    End Property

    ''' <summary>
    ''' The LIN.. setters pad or truncate the value to exactly 50 characters before storing it in
    ''' FRA.
    ''' </summary>
    Private Property LIN01 As String
        Get
            Return FRA.LIN01
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN01 = value
        End Set
    End Property

    Private Property LIN02 As String
        Get
            Return FRA.LIN02
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN02 = value
        End Set
    End Property

    Private Property LIN03 As String
        Get
            Return FRA.LIN03
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN03 = value
        End Set
    End Property

    Private Property LIN04 As String
        Get
            Return FRA.LIN04
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN04 = value
        End Set
    End Property

    Private Property LIN05 As String
        Get
            Return FRA.LIN05
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN05 = value
        End Set
    End Property

    Private Property LIN06 As String
        Get
            Return FRA.LIN06
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            FRA.LIN06 = value
        End Set
    End Property

    ''' <summary>
    ''' The LUT.. setters store into TIL, applying the same 50-character length rule as the LIN..
    ''' properties.
    ''' </summary>
    Private Property LUT01 As String
        Get
            Return TIL.LUT01
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT01 = value
        End Set
    End Property

    Private Property LUT02 As String
        Get
            Return TIL.LUT02
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT02 = value
        End Set
    End Property

    Private Property LUT03 As String
        Get
            Return TIL.LUT03
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT03 = value
        End Set
    End Property

    Private Property LUT04 As String
        Get
            Return TIL.LUT04
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT04 = value
        End Set
    End Property

    Private Property LUT05 As String
        Get
            Return TIL.LUT05
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT05 = value
        End Set
    End Property

    Private Property LUT06 As String
        Get
            Return TIL.LUT06
        End Get
        Set(value As String)
            value = FixedString.AdjustRightLength(value, 50)
            TIL.LUT06 = value
        End Set
    End Property

    ''' <summary>
    ''' The setters for FMAN, FDAG, UMANU and UDAGU keep the value to two whole digits before
    ''' storing it in FDAGS or UDAGS.
    ''' </summary>
    Private Property FMAN As Decimal
        Get
            Return FDAGS.FMAN
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            FDAGS.FMAN = value
        End Set
    End Property

    Private Property FDAG As Decimal
        Get
            Return FDAGS.FDAG
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            FDAGS.FDAG = value
        End Set
    End Property

    Private Property UMANU As Decimal
        Get
            Return UDAGS.UMANU
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            UDAGS.UMANU = value
        End Set
    End Property

    Private Property UDAGU As Decimal
        Get
            Return UDAGS.UDAGU
        End Get
        Set(value As Decimal)
            value = FixedDecimal.Truncate(value, 2, 0, False)
            UDAGS.UDAGU = value
        End Set
    End Property
End Class
End Namespace
