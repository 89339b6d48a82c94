Imports BrinoRen

''' <summary>The municipality register (AMFIL/AM0004P) through its own controls on a seeded data folder.</summary>
Public Class SveitarfelagTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own data folder and a form shown in the constructor.
    ''' </summary>
    Private ReadOnly Data As New TestData()
    Private ReadOnly Form As Sveitarfelag

    Public Sub New()
        ' Listed as 0000, 1000, 1400, 6000, so DeleteElsewhere(1) removes 1000 and
        ' DeleteElsewhere(2) removes 1400.
        Data.Seed("AM0004P1", "ASSVNR=1400|ASSVFE=Hafnarfjörður|ASSVTG=Hafnarfirði", "ASSVNR=0000|ASSVFE=Reykjavík|ASSVTG=Reykjavík",
                  "ASSVNR=6000|ASSVFE=Akureyri|ASSVTG=Akureyri", "ASSVNR=1000|ASSVFE=Kópavogur|ASSVTG=Kópavogi")
        Form = New Sveitarfelag()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skipped when ListsFirst501InKeyOrder or TilBakaCloses has already closed Form.
        If Not Form.IsDisposed Then Form.Close()
    End Sub

    Private Function Ctl(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    Private Function Codes() As String()
        Return Ctl(Of DataGridView)("dataGridSvfe").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("wSvfe").Value)).ToArray()
    End Function

    Private Function Stored() As String()
        ' Code and both name fields of every stored record, sorted so checks ignore the stored
        ' order.
        Return Data.Records("AM0004P1").Select(Function(r) r("ASSVNR") & " " & r("ASSVFE").Trim() & " " & r("ASSVTG").Trim()).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Selects the grid row of a code and picks a context-menu item.</summary>
    Private Sub Pick(code As String, menu As String)
        Dim grid As DataGridView = Ctl(Of DataGridView)("dataGridSvfe")
        ' The code must be listed: IndexOf returns −1 otherwise and Rows(-1) throws.
        grid.CurrentCell = grid.Rows(Array.IndexOf(Codes(), code)).Cells(0)
        Ctl(Of ToolStripMenuItem)(menu).PerformClick()
    End Sub

    ''' <summary>Another window deletes the record shown in its grid row.</summary>
    Private Sub DeleteElsewhere(row As Integer)
        ' A second window on the same data deletes the record while this test's window still shows
        ' it, so the next change or delete there meets a record that is gone.
        Dim other As New Sveitarfelag()
        other.Show()
        Dim grid As DataGridView = Member(Of DataGridView)(other, "dataGridSvfe")
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Member(Of ToolStripMenuItem)(other, "toolStripMnyEyda").PerformClick()
        Member(Of Button)(other, "btnDelete").PerformClick()
        other.Close()
    End Sub

    <Fact>
    Public Sub ListsFirst501InKeyOrder()
        ' Closed first so only the new form reads the 505 records.
        Form.Close()
        ' D4 pads codes to four digits, 1 to 0001 and 501 to 0501; seeded in reverse, they are
        ' expected in ascending order and cut at 501 rows.
        Data.Seed("AM0004P1", Enumerable.Range(1, 505).Reverse().Select(Function(i) "ASSVNR=" & i.ToString("D4") & "|ASSVFE=Hreppur " & i).ToArray())
        Using f As New Sveitarfelag()
            f.Show()
            Dim rows As DataGridViewRowCollection = Member(Of DataGridView)(f, "dataGridSvfe").Rows
            Assert.Equal(501, rows.Count)
            Assert.Equal({"0001", "0002", "0003"}, {0, 1, 2}.Select(Function(i) CStr(rows(i).Cells("wSvfe").Value)))
            Assert.Equal("0501", CStr(rows(500).Cells("wSvfe").Value))
            Assert.Equal("Hreppur 501", CStr(rows(500).Cells("wSveitarf").Value))
        End Using
    End Sub

    <Fact>
    Public Sub TypedCodePositionsTheList()
        ' 1100 lies between 1000 and 1400, so the list starts at 1400 and 0000 and 1000 drop out.
        Ctl(Of TextBox)("tbxSvfe").Text = "1100"
        Assert.Equal({"1400", "6000"}, Codes())
    End Sub

    <Fact>
    Public Sub SelectedRowFillsThePanel()
        Pick("1400", "toolStripMnuBreyta")
        Assert.True(Ctl(Of GroupBox)("groupbox1").Visible)
        Assert.Equal("1400", Ctl(Of TextBox)("txtwSvfe").Text)
        Assert.Equal("Hafnarfjörður", Ctl(Of TextBox)("txtwSveitarf").Text)
        ' TxtwSveittgf shows ASSVTG.
        Assert.Equal("Hafnarfirði", Ctl(Of TextBox)("TxtwSveittgf").Text)
    End Sub

    <Fact>
    Public Sub ChangesTheName()
        Pick("1000", "toolStripMnuBreyta")
        Ctl(Of TextBox)("txtwSveitarf").Text = "Kópavogsbær"
        Ctl(Of TextBox)("TxtwSveittgf").Text = "Kópavogsbæ"
        Ctl(Of Button)("btnChange").PerformClick()
        Assert.Equal("Búið að uppfæra færsluna", Ctl(Of Label)("Msg").Text)
        ' Both name fields are stored by the one change.
        Assert.Contains("1000 Kópavogsbær Kópavogsbæ", Stored())
    End Sub

    <Fact>
    Public Sub ChangeOfAGoneCodeSaysSo()
        Pick("1000", "toolStripMnuBreyta")
        ' Row 1 of the other window is 1000, the code edited here.
        DeleteElsewhere(1)
        Ctl(Of TextBox)("txtwSveitarf").Text = "Kópavogsbær"
        Assert.Equal({"Færsla fannst ekki ..."}, Answering(Sub() Ctl(Of Button)("btnChange").PerformClick()))
        ' Only the other window's delete changed the file.
        Assert.Equal(3, Stored().Length)
    End Sub

    <Fact>
    Public Sub AddsARecord()
        Ctl(Of ToolStripMenuItem)("toolStripMnuNy").PerformClick()
        Ctl(Of TextBox)("txtwSvfe").Text = "1300"
        Ctl(Of TextBox)("txtwSveitarf").Text = "Garðabær"
        Ctl(Of TextBox)("TxtwSveittgf").Text = "Garðabæ"
        Ctl(Of Button)("btnAdd").PerformClick()
        Assert.Equal("Færsla var stofnuð", Ctl(Of Label)("Msg").Text)
        Assert.Contains("1300 Garðabær Garðabæ", Stored())
        ' The list starts at the new code after the add.
        Assert.Equal({"1300", "1400", "6000"}, Codes())
    End Sub

    <Fact>
    Public Sub AddOfAnExistingCodeIsRefused()
        Ctl(Of ToolStripMenuItem)("toolStripMnuNy").PerformClick()
        Ctl(Of TextBox)("txtwSvfe").Text = "6000"
        Ctl(Of TextBox)("txtwSveitarf").Text = "Annað"
        Assert.Equal({"Færslu ekki bætt við!"}, Answering(Sub() Ctl(Of Button)("btnAdd").PerformClick()))
        ' 6000 exists, so the add is refused and the record keeps both names.
        Assert.Contains("6000 Akureyri Akureyri", Stored())
        Assert.Equal(4, Stored().Length)
    End Sub

    <Fact>
    Public Sub DeletesARecord()
        Pick("1400", "toolStripMnyEyda")
        Ctl(Of Button)("btnDelete").PerformClick()
        Assert.Equal("Færslu var eytt", Ctl(Of Label)("Msg").Text)
        ' Deleting 1400 leaves the other three.
        Assert.Equal({"0000 Reykjavík Reykjavík", "1000 Kópavogur Kópavogi", "6000 Akureyri Akureyri"}, Stored())
    End Sub

    <Fact>
    Public Sub DeleteOfAMissingCodeSaysSo()
        Pick("1400", "toolStripMnyEyda")
        ' Row 2 of the other window is 1400, the code picked here.
        DeleteElsewhere(2)
        Assert.Equal({"Færslu ekki eytt !"}, Answering(Sub() Ctl(Of Button)("btnDelete").PerformClick()))
        Assert.Equal(3, Stored().Length)
    End Sub

    <Fact>
    Public Sub TilBakaCloses()
        Ctl(Of Button)("btnExit").PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub IdleTimerCloses()
        Globals.xgblTimerTimi2 = 200
        Using f As New Sveitarfelag()
            f.Show()
            ' DoEvents pumps messages every 20 ms so the form can close itself, as the test
            ' expects with the timer at 200, for at most 5 seconds.
            Dim until As Date = Date.Now.AddSeconds(5)
            Do While Not f.IsDisposed AndAlso Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.True(f.IsDisposed)
        End Using
    End Sub
End Class
