Imports BrinoRen

''' <summary>The postcode register (AMFIL/AM0005P) through its own controls on a seeded data folder.</summary>
Public Class PostnumerTests
    Implements IDisposable

    ''' <summary>
    ''' Not Shared here: each test gets its own data folder and its own form, shown in the
    ''' constructor.
    ''' </summary>
    Private ReadOnly Data As New TestData()
    Private ReadOnly Form As Postnumer

    Public Sub New()
        ' Seeded out of order; the grid lists 101, 170, 200, 600, and DeleteElsewhere's row
        ' numbers follow that order.
        Data.Seed("AM0005P1", "APPONR=200|APPOST=Garðabær|APUMBO=1", "APPONR=101|APPOST=Reykjavík|APUMBO=1",
                  "APPONR=600|APPOST=Akureyri|APUMBO=6", "APPONR=170|APPOST=Seltjarnarnes|APUMBO=1")
        Form = New Postnumer()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skipped when a test has already closed Form, as ListsFirst501InKeyOrder and
        ' TilBakaCloses do.
        If Not Form.IsDisposed Then Form.Close()
    End Sub

    Private Function Ctl(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    Private Function Codes() As String()
        Return Ctl(Of DataGridView)("dataGridPonr").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("wPonr").Value)).ToArray()
    End Function

    Private Function Stored() As String()
        ' Stored contents as "code name", sorted; APUMBO is checked on its own.
        Return Data.Records("AM0005P1").Select(Function(r) r("APPONR") & " " & r("APPOST").Trim()).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Selects the grid row of a code and picks a context-menu item.</summary>
    Private Sub Pick(code As String, menu As String)
        Dim grid As DataGridView = Ctl(Of DataGridView)("dataGridPonr")
        ' The code must be listed: IndexOf returns −1 otherwise and Rows(-1) throws.
        grid.CurrentCell = grid.Rows(Array.IndexOf(Codes(), code)).Cells(0)
        Ctl(Of ToolStripMenuItem)(menu).PerformClick()
    End Sub

    ''' <summary>Another window deletes the record shown in its grid row.</summary>
    Private Sub DeleteElsewhere(row As Integer)
        ' A second window on the same data removes the record while this test's window still lists
        ' it, so the next change or delete there meets a record that is gone.
        Dim other As New Postnumer()
        other.Show()
        Dim grid As DataGridView = Member(Of DataGridView)(other, "dataGridPonr")
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Member(Of ToolStripMenuItem)(other, "toolStripMnyEyda").PerformClick()
        Member(Of Button)(other, "btnDelete").PerformClick()
        other.Close()
    End Sub

    <Fact>
    Public Sub ListsFirst501InKeyOrder()
        ' Closed first so only the new form reads the 505 records.
        Form.Close()
        ' Seeded from 505 down; rows 1, 2, 3 show numeric key order, not file order nor text order
        ' (which would put 10 second), and the list stops at 501.
        Data.Seed("AM0005P1", Enumerable.Range(1, 505).Reverse().Select(Function(i) "APPONR=" & i & "|APPOST=Staður " & i).ToArray())
        Using f As New Postnumer()
            f.Show()
            Dim rows As DataGridViewRowCollection = Member(Of DataGridView)(f, "dataGridPonr").Rows
            Assert.Equal(501, rows.Count)
            Assert.Equal({"1", "2", "3"}, {0, 1, 2}.Select(Function(i) CStr(rows(i).Cells("wPonr").Value)))
            Assert.Equal("501", CStr(rows(500).Cells("wPonr").Value))
            Assert.Equal("Staður 501", CStr(rows(500).Cells("wPostfang").Value))
        End Using
    End Sub

    <Fact>
    Public Sub TypedCodePositionsTheList()
        ' Setting Text alone moves the list to the first code not below 150, so 101 drops out.
        Ctl(Of TextBox)("tbxPonr").Text = "150"
        Assert.Equal({"170", "200", "600"}, Codes())
    End Sub

    <Fact>
    Public Sub BlankSearchBoxDoesNothing()
        Dim box As TextBox = Ctl(Of TextBox)("tbxPonr")
        box.Text = "200"
        ' A blank entry leaves the list where "200" put it.
        box.Text = " "
        Assert.Equal({"200", "600"}, Codes())
    End Sub

    <Fact>
    Public Sub SelectedRowFillsThePanel()
        Pick("170", "toolStripMnuBreyta")
        ' The Breyta item shows the edit panel filled from the selected row.
        Assert.True(Ctl(Of GroupBox)("groupbox1").Visible)
        Assert.Equal("170", Ctl(Of TextBox)("txtwPonr").Text)
        Assert.Equal("Seltjarnarnes", Ctl(Of TextBox)("txtwPostfang").Text)
    End Sub

    <Fact>
    Public Sub ChangesTheName()
        Pick("200", "toolStripMnuBreyta")
        Ctl(Of TextBox)("txtwPostfang").Text = "Garðabæ"
        Ctl(Of Button)("btnChange").PerformClick()
        Assert.Equal("Búið að uppfæra færsluna", Ctl(Of Label)("Msg").Text)
        Assert.Contains("200 Garðabæ", Stored())
        ' APUMBO is not on the panel and keeps its seeded 1.
        Assert.Equal("1", Data.Records("AM0005P1").First(Function(r) r("APPONR") = "200")("APUMBO"))
    End Sub

    <Fact>
    Public Sub ChangeOfAGoneCodeSaysSo()
        Pick("200", "toolStripMnuBreyta")
        ' Row 2 of the other window is 200, the code edited here.
        DeleteElsewhere(2)
        Ctl(Of TextBox)("txtwPostfang").Text = "Garðabæ"
        Assert.Equal({"Færsla fannst ekki ..."}, Answering(Sub() Ctl(Of Button)("btnChange").PerformClick()))
        ' The refused change writes nothing.
        Assert.DoesNotContain("200 Garðabæ", Stored())
    End Sub

    <Fact>
    Public Sub AddsARecord()
        Ctl(Of ToolStripMenuItem)("toolStripMnuNy").PerformClick()
        Ctl(Of TextBox)("txtwPonr").Text = "190"
        Ctl(Of TextBox)("txtwPostfang").Text = "Vogar"
        Ctl(Of Button)("btnAdd").PerformClick()
        Assert.Equal("Færsla var stofnuð", Ctl(Of Label)("Msg").Text)
        Assert.Contains("190 Vogar", Stored())
        ' A new record gets APUMBO 0, and the list then starts at the new code, so 101 and 170 are
        ' gone.
        Assert.Equal("0", Data.Records("AM0005P1").First(Function(r) r("APPONR") = "190")("APUMBO"))
        Assert.Equal({"190", "200", "600"}, Codes())
    End Sub

    <Fact>
    Public Sub AddOfAnExistingCodeIsRefused()
        Ctl(Of ToolStripMenuItem)("toolStripMnuNy").PerformClick()
        Ctl(Of TextBox)("txtwPonr").Text = "101"
        Ctl(Of TextBox)("txtwPostfang").Text = "Annað"
        ' 101 exists, so the add is refused; the record keeps its name and the count stays 4.
        Assert.Equal({"Færslu ekki bætt við!"}, Answering(Sub() Ctl(Of Button)("btnAdd").PerformClick()))
        Assert.Contains("101 Reykjavík", Stored())
        Assert.Equal(4, Stored().Length)
    End Sub

    <Fact>
    Public Sub DeletesARecord()
        Pick("170", "toolStripMnyEyda")
        Ctl(Of Button)("btnDelete").PerformClick()
        Assert.Equal("Færslu var eytt", Ctl(Of Label)("Msg").Text)
        Assert.Equal({"101 Reykjavík", "200 Garðabær", "600 Akureyri"}, Stored())
    End Sub

    <Fact>
    Public Sub DeleteOfAMissingCodeSaysSo()
        Pick("170", "toolStripMnyEyda")
        ' Row 1 of the other window is 170, the code picked here.
        DeleteElsewhere(1)
        Assert.Equal({"Færslu ekki eytt !"}, Answering(Sub() Ctl(Of Button)("btnDelete").PerformClick()))
        Assert.Equal({"101 Reykjavík", "200 Garðabær", "600 Akureyri"}, Stored())
    End Sub

    <Fact>
    Public Sub TilBakaCloses()
        Ctl(Of Button)("btnExit").PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub IdleTimerCloses()
        Globals.xgblTimerTimi2 = 200
        Using f As New Postnumer()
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
