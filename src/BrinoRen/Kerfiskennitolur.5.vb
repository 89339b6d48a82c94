' Runs the event logic of a Windows Forms form for records keyed by xgblKennitala. It adds a typed
' text entry to file AM0008P, writes a fixed-text entry to AM0016P, and copies that key's AM0016P
' rows into the in-memory file MemFileLoggU, which is shown in dataGridLoggU. Context-menu
' handlers copy x-prefixed record fields to the clipboard, and timer1 closes the form once
' UpDateTimer arms it. Each In-numbered property reads and writes the slot of array c with the
' same number, and c is passed to every Write, so indicators such as In67 are shared through that
' array.
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds 100 indicator characters, indexes 0 to 99, read and written through the In properties
    ''' and passed with each record Write.
    ''' </summary>
    Protected c As Char() = New Char(99) {}

    Private Sub btnAddAnnall_Click(sender As Object, e As EventArgs) Handles btnAddAnnall.Click

        ' When the entry text compares equal to an empty string, only the message box appears and
        ' nothing is written to AM0008P.
        If HelperFunctions.CompareStrings(txtAnnall.Text, "") = 0 Then
            MessageBox.Show(Me, "Þú þarft að setja einhvern texta í færsluna", "Texta vantar... ", _
                            MessageBoxButtons.OK, MessageBoxIcon.Asterisk, _
                            MessageBoxDefaultButton.Button1)

        Else

            ' Each AM field is filled before the Write below, because Write takes the record from
            ' these fields.
            AMKENN = xgblKennitala
            ' The text is trimmed first and then fitted to 50 characters, so leading blanks do not
            ' use up the field width.
            AMTEXT = FixedString.AdjustRightLength(txtAnnall.Text.Trim, 50)
            AMSTDD = DateTime.Now.Day
            AMSTMM = DateTime.Now.Month
            AMSTAA = DateTime.Now.Year
            ' Packs the current time into one decimal: 14:05:09 formats as "140509" and becomes
            ' 140509.
            AMSTTT = CDec(DateTime.Now.ToString("HHmmss"))
            ' The user name is fitted to 10 characters here, but Logga_i_Annal fits it to 20 for
            ' AM0016P.
            AMSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim, 10)

            ' Increments the row counter and keeps the result within a 5-digit, 0-decimal number.
            xAMRRN1 = FixedDecimal.Truncate(xAMRRN1 + 1, 5, 0, False)
            AM0008P.Write("AM0008P1", c)
            GetAnnall()
        End If
    End Sub

    Private Sub dataGrid1_CellClick(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGrid1.CellClick
        ' Remembers which column was clicked in xgblDalkur and hides groupBoxSimi on any cell
        ' click.
        xgblDalkur = e.ColumnIndex
        groupBoxSimi.Visible = False
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this code attaches it to a menu item. It copies xATNAFN
    ''' untrimmed, while mnuAfritaKtoluNafn copies the trimmed value. Clipboard.SetText throws on
    ''' null or empty text, so all SetText handlers here need a non-empty field.
    ''' </summary>
    Private Sub mnuAfritaNafn_Click(sender As Object, e As EventArgs)
        Clipboard.SetText(xATNAFN)
    End Sub

    Private Sub MnuAfritaLinu_Click(sender As Object, e As EventArgs) Handles MnuAfritaLinu.Click
        ' The nationality field is added only when it holds non-blank text. This keeps a trailing
        ' separator off the copied line when that field is empty.
        If txtERikisfang.Text.Trim = "" Then
            ' Separators differ: two spaces after the system field, three after the name and two
            ' after the address, as in "K  N   A  E".
            Clipboard.SetDataObject(xATKERFI & "  " & xATNAFN.Trim & "   " & xATHEIM.Trim & "  " & txtEPostfang.Text.Trim)
        Else
            Clipboard.SetDataObject(xATKERFI & "  " & xATNAFN.Trim & "   " & xATHEIM.Trim & "  " & txtEPostfang.Text.Trim & "  " & txtERikisfang.Text.Trim)
        End If
    End Sub

    Private Sub MnuAfritaKerfis_Click(sender As Object, e As EventArgs) Handles MnuAfritaKerfis.Click
        Clipboard.SetText(xATKERFI)
    End Sub

    Private Sub MnuAfritaKtolu_Click(sender As Object, e As EventArgs) Handles MnuAfritaKtolu.Click
        Clipboard.SetText(xATKTALA)
    End Sub

    Private Sub mnuAfritaFyrri_Click(sender As Object, e As EventArgs) Handles mnuAfritaFyrri.Click
        Clipboard.SetText(xATFYRRK)
    End Sub

    Private Sub mnuAfritaKtoluNafn_Click(sender As Object, e As EventArgs) Handles mnuAfritaKtoluNafn.Click
        Clipboard.SetText(xATNAFN.Trim)
    End Sub
    Private Sub UpDateTimer()
        timer1.Enabled = False
        ' Disabling the timer before setting Interval and enabling it again restarts the countdown
        ' from the new value. Interval is in milliseconds, and a value below 1 makes the setter
        ' throw.
        timer1.Interval = AVRConvert.ToInt32(xgblTimerTimi2)
        timer1.Enabled = True
    End Sub
    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick
        ' The first tick closes the form, so the timer acts as a single inactivity timeout.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blanks the detail fields with a single space rather than an empty string.
    ''' </summary>
    Private Sub HreinsaEinst()
        txtFyrriKerfis.Text = " "
        txtFDagur.Text = " "
        lblKennitalaogNafn.Text = " "
        txtEHeimili.Text = " "
        txtEKyn.Text = " "
        txtEAldur.Text = " "
        txtEPostfang.Text = " "
        txtESvfelag.Text = " "
        txtESkattsvf.Text = " "
        txtERikisfang.Text = " "
        txtEUmbodsm.Text = " "
        txtEDagsBreytt.Text = " "
        txtEDagsNyskran.Text = " "
    End Sub
    ''' <summary>
    ''' Writes one AM0016P1 record with fixed text for the current key, stamped with the date, the
    ''' HHmmss time and the user name fitted to 20 characters.
    ''' </summary>
    Private Sub Logga_i_Annal()
        ALKENN = xgblKennitala
        ALTEXT = "Þjóðarsýn/K - Færsla skoðuð   "
        ALSTDD = DateTime.Now.Day
        ALSTMM = DateTime.Now.Month
        ALSTAA = DateTime.Now.Year
        ALSTTT = CDec(DateTime.Now.ToString("HHmmss"))
        ALSTUS = FixedString.AdjustRightLength(Environment.UserName.Trim, 20)

        AM0016P.Write("AM0016P1", c)
    End Sub

    ''' <summary>
    ''' Runs for every cell as it is formatted, so column-wide styles are set again on each call.
    ''' Only the "Stofnað" and "Klukkan" columns are centred.
    ''' </summary>
    Private Sub dataGridLoggU_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dataGridLoggU.CellFormatting
        dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.ForeColor = Color.Gray
        dataGridLoggU.Columns(e.ColumnIndex).HeaderCell.Style.ForeColor = Color.Gray
        If dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString = "Stofnað" Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ElseIf dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString = "Klukkan" Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
    End Sub

    ''' <summary>
    ''' Loads every AM0016P record whose first key field equals xgblKennitala into MemFileLoggU and
    ''' binds it to dataGridLoggU. The load happens only when xgblBirtaLogg is "J"; any other value
    ''' hides the grid and its label.
    ''' </summary>
    Private Sub GetLoggskra()
        Dim t3 As String = "      "
        If HelperFunctions.CompareStrings(xgblBirtaLogg, "J") = 0 Then
            ' Resets the row counter and clears earlier rows, so calling this method again
            ' replaces the list instead of adding to it.
            xALRRN1 = 0
            MemFileLoggU.DataSet.Clear()
            dataGridLoggU.Visible = True
            label32.Visible = True
            Dim AM0016P1 = CType(AM0016P, AM0016P_f).KeyAM0016P1
            AM0016P1.ALKENN = xgblKennitala
            ' With KeyPartCount set to 1, only ALKENN takes part in matching, so every record with
            ' this key qualifies whatever its other key fields hold.
            AM0016P1.KeyPartCount = 1
            ' Positions the file at the start of the records for this key, before the first
            ' ReadEqualKey below.
            AM0016P.Seek("*FILE", CType(AM0016P, AM0016P_f).KeyAM0016P1, 47)
            In67 = "0"c
            AM0016P1 = CType(AM0016P, AM0016P_f).KeyAM0016P1
            AM0016P1.ALKENN = xgblKennitala
            AM0016P1.KeyPartCount = 1
            AM0016P.ReadEqualKey("*FILE", CType(AM0016P, AM0016P_f).KeyAM0016P1, False, False)
            ' Sets In67 to "1" when the read reached end of file, or no more records match the
            ' key, as reported in the thread data slot "%eof". Otherwise In67 is "0" and the loop
            ' body runs.
            In67 = If(Not If(In67 = "0"c, Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "0"c, "1"c)
            While In67 = "0"c
                xALTEXT = MemUnit.MergeLeft(ALTEXT, xALTEXT)
                ' Builds dd.mm.yy from the date parts, taking two characters from position 3 of
                ' the year. Day 5, month 3 and year 2024 give "05.03.24".
                xALDAGS = FixedString.AdjustRightLength(ALSTDD.ToString("00") & "." & ALSTMM.ToString("00") & "." & HelperFunctions.DoBuiltInSubSt(ALSTAA.ToString, 3, 2), 8)
                xALSTUS = ALSTUS
                ' Places the six-digit HHmmss value into t3, so that the next line can cut it into
                ' pairs.
                t3 = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ALSTTT, 6, 0), t3)
                ' Splits the HHmmss digits into hh:mm:ss, so 143005 shows as "14:30:05".
                xALSTTT = FixedString.AdjustRightLength((HelperFunctions.DoBuiltInSubSt(t3, 1, 2) & ":" & HelperFunctions.DoBuiltInSubSt(t3, 3, 2) & ":" & HelperFunctions.DoBuiltInSubSt(t3, 5, 2)).Trim, 8)

                xALRRN1 = FixedDecimal.Truncate(xALRRN1 + 1, 5, 0, False)

                ' Appends one grid row built from the x-prefixed fields set above.
                MemFileLoggU.Write("MemFileLoggFmtU", c)

                ' Resets In67 and repeats the same keyed read, moving to the next record with this
                ' key. The eof test after it decides whether the loop goes on.
                In67 = "0"c
                AM0016P1 = CType(AM0016P, AM0016P_f).KeyAM0016P1
                AM0016P1.ALKENN = xgblKennitala
                AM0016P1.KeyPartCount = 1
                AM0016P.ReadEqualKey("*FILE", CType(AM0016P, AM0016P_f).KeyAM0016P1, False, False)
                In67 = If(Not If(In67 = "0"c, Convert.ToBoolean(System.Threading.Thread.GetData(System.Threading.Thread.GetNamedDataSlot("%eof"))), True), "0"c, "1"c)
            End While
            ' The grid is bound only after the loop ends, so it shows every row that was read.
            Me.dataGridLoggU.DataSource = MemFileLoggU.DataSet.Tables(0)
            ' Removes the default selection so that no row shows highlighted after loading.
            Me.dataGridLoggU.ClearSelection()
        Else
            dataGridLoggU.Visible = False
            label32.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Does the same as dataGridLoggU_CellFormatting but has no Handles clause, so it is not
    ''' attached here.
    ''' </summary>
    Private Sub dataGridLoggU_CellFormatting_1(sender As Object, e As DataGridViewCellFormattingEventArgs)
        dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.ForeColor = Color.Gray
        dataGridLoggU.Columns(e.ColumnIndex).HeaderCell.Style.ForeColor = Color.Gray
        If dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString = "Stofnað" Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ElseIf dataGridLoggU.Columns(e.ColumnIndex).HeaderText.ToString = "Klukkan" Then
            dataGridLoggU.Columns(e.ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
    End Sub

    Private Sub MnuSimi_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MnuSimi.Opening

    End Sub

    ''' <summary>
    ''' Like the other In properties, gets and sets c at the index in its name, here c(52).
    ''' </summary>
    Private Property In52 As Char
        Get
            Return c(52)
        End Get
        Set(value As Char)
            c(52) = value
        End Set
    End Property

    Private Property In53 As Char
        Get
            Return c(53)
        End Get
        Set(value As Char)
            c(53) = value
        End Set
    End Property

    Private Property In80 As Char
        Get
            Return c(80)
        End Get
        Set(value As Char)
            c(80) = value
        End Set
    End Property

    Private Property In77 As Char
        Get
            Return c(77)
        End Get
        Set(value As Char)
            c(77) = value
        End Set
    End Property

    Private Property In81 As Char
        Get
            Return c(81)
        End Get
        Set(value As Char)
            c(81) = value
        End Set
    End Property

    Private Property In82 As Char
        Get
            Return c(82)
        End Get
        Set(value As Char)
            c(82) = value
        End Set
    End Property

    Private Property In33 As Char
        Get
            Return c(33)
        End Get
        Set(value As Char)
            c(33) = value
        End Set
    End Property

    Private Property In34 As Char
        Get
            Return c(34)
        End Get
        Set(value As Char)
            c(34) = value
        End Set
    End Property

    Private Property In62 As Char
        Get
            Return c(62)
        End Get
        Set(value As Char)
            c(62) = value
        End Set
    End Property

    Private Property In60 As Char
        Get
            Return c(60)
        End Get
        Set(value As Char)
            c(60) = value
        End Set
    End Property

    Private Property In61 As Char
        Get
            Return c(61)
        End Get
        Set(value As Char)
            c(61) = value
        End Set
    End Property

    Private Property In55 As Char
        Get
            Return c(55)
        End Get
        Set(value As Char)
            c(55) = value
        End Set
    End Property

    Private Property In72 As Char
        Get
            Return c(72)
        End Get
        Set(value As Char)
            c(72) = value
        End Set
    End Property

    Private Property In78 As Char
        Get
            Return c(78)
        End Get
        Set(value As Char)
            c(78) = value
        End Set
    End Property

    Private Property In99 As Char
        Get
            Return c(99)
        End Get
        Set(value As Char)
            c(99) = value
        End Set
    End Property

    ''' <summary>
    ''' GetLoggskra uses In67 as its loop flag: "0" keeps reading and "1" stops.
    ''' </summary>
    Private Property In67 As Char
        Get
            Return c(67)
        End Get
        Set(value As Char)
            c(67) = value
        End Set
    End Property

    ''' <summary>
    ''' Every LIN and LUT setter fits the value to 50 characters before storing it, in FRA or TIL.
    ''' The getter returns the stored field as it is.
    ''' </summary>
    Private Property LIN01 As String
        Get
            Return FRA.LIN01
        End Get
        Set(value As String)
            FRA.LIN01 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LIN02 As String
        Get
            Return FRA.LIN02
        End Get
        Set(value As String)
            FRA.LIN02 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LIN03 As String
        Get
            Return FRA.LIN03
        End Get
        Set(value As String)
            FRA.LIN03 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LIN04 As String
        Get
            Return FRA.LIN04
        End Get
        Set(value As String)
            FRA.LIN04 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LIN05 As String
        Get
            Return FRA.LIN05
        End Get
        Set(value As String)
            FRA.LIN05 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LIN06 As String
        Get
            Return FRA.LIN06
        End Get
        Set(value As String)
            FRA.LIN06 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    ''' <summary>
    ''' Stores into TIL rather than FRA, with the same 50-character fitting as the LIN properties.
    ''' </summary>
    Private Property LUT01 As String
        Get
            Return TIL.LUT01
        End Get
        Set(value As String)
            TIL.LUT01 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LUT02 As String
        Get
            Return TIL.LUT02
        End Get
        Set(value As String)
            TIL.LUT02 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LUT03 As String
        Get
            Return TIL.LUT03
        End Get
        Set(value As String)
            TIL.LUT03 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LUT04 As String
        Get
            Return TIL.LUT04
        End Get
        Set(value As String)
            TIL.LUT04 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LUT05 As String
        Get
            Return TIL.LUT05
        End Get
        Set(value As String)
            TIL.LUT05 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    Private Property LUT06 As String
        Get
            Return TIL.LUT06
        End Get
        Set(value As String)
            TIL.LUT06 = FixedString.AdjustRightLength(value, 50)
        End Set
    End Property

    ''' <summary>
    ''' The FMAN, FDAG, UMANU and UDAGU setters truncate the value to a 2-digit, 0-decimal number
    ''' before storing it in FDAGS or UDAGS.
    ''' </summary>
    Private Property FMAN As Decimal
        Get
            Return FDAGS.FMAN
        End Get
        Set(value As Decimal)
            FDAGS.FMAN = FixedDecimal.Truncate(value, 2, 0, False)
        End Set
    End Property

    Private Property FDAG As Decimal
        Get
            Return FDAGS.FDAG
        End Get
        Set(value As Decimal)
            FDAGS.FDAG = FixedDecimal.Truncate(value, 2, 0, False)
        End Set
    End Property

    ''' <summary>
    ''' Stores into UDAGS rather than FDAGS, with the same 2-digit truncation.
    ''' </summary>
    Private Property UMANU As Decimal
        Get
            Return UDAGS.UMANU
        End Get
        Set(value As Decimal)
            UDAGS.UMANU = FixedDecimal.Truncate(value, 2, 0, False)
        End Set
    End Property

    Private Property UDAGU As Decimal
        Get
            Return UDAGS.UDAGU
        End Get
        Set(value As Decimal)
            UDAGS.UDAGU = FixedDecimal.Truncate(value, 2, 0, False)
        End Set
    End Property

End Class
End Namespace
