Imports System.Reflection
Imports BrinoRen

''' <summary>The register of system ID numbers (AMFIL/AM0540P and its logical files) through its controls.</summary>
Public Class KerfiskennitolurTests
    Implements IDisposable

    ''' <summary>One data folder for the class: the form's files are Shared, opened on it once per process.</summary>
    Private Shared ReadOnly Data As New TestData()
    ''' <summary>
    ''' Set by Show; stays Nothing in a test that never calls Show, which Dispose checks.
    ''' </summary>
    Private Form As Kerfiskennitolur

    ''' <summary>System IDs 1000000001 .. 1000000045; every fifth has a national ID, in reverse order.</summary>
    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test: it puts back
        ' the Globals that DoubleClickLogsTheView and IdleTimerCloses change and reseeds each file
        ' in the shared folder, so no test sees another's records.
        Globals.xgblBirtaLogg = " "
        Globals.xgblTimerTimi2 = 30 * (60 * 1000)
        Data.Seed("AM0016P1")
        ' Only the two KERF records count for the title: TitleShowsNewestKerfDate expects the
        ' later one's AMDAGSC, 05.03.2024, though the ANNAD record has a later year.
        Data.Seed("AM0018P1", "AMARTAL=2023|AMDAGS=20230101|AMDAGSC=01.01.2023|AMSKRA=KERF",
                  "AMARTAL=2024|AMDAGS=20240305|AMDAGSC=05.03.2024|AMSKRA=KERF",
                  "AMARTAL=2025|AMDAGS=20250101|AMDAGSC=01.01.2025|AMSKRA=ANNAD")
        ' Seeded V before H, yet PhoneTypesListed expects H first, so AddPhone's index 1 is "V -
        ' Vinna".
        Data.Seed("AM0015P1", "ATSIST=V|ATSITE=Vinna", "ATSIST=H|ATSITE=Heima")
        ' The letter after Nafn is Chr(65 + i Mod 26): i = 1 gives NafnB, i = 10 gives NafnK, and
        ' i = 26 wraps to NafnA.
        Data.Seed("AM0540P1", Enumerable.Range(1, 45).Select(Function(i) Person(i, "Nafn" & Chr(64 + (i Mod 26) + 1) & " Jonsson")).ToArray())
        Data.Seed("AM0005P1", "APPONR=101|APPOST=Reykjavík")
        Data.Seed("AM0004P1", "ASSVNR=0000|ASSVFE=Reykjavíkurborg", "ASSVNR=1000|ASSVFE=Kópavogur")
        Data.Seed("AM0006P1", "ARIFKO=DK|ARFANG=Danmörk")
        Data.Seed("AM0001P1", "ATKENN=5000000009|ATNAFN=Umboð ehf")
        ' Gives 1000000007 a second name, which the person label shows instead of its ATNAFN.
        Data.Seed("AM0050P1", "ALKENN=1000000007|ALBNAF=Nafni Hákon Jónsson")
        Data.Seed("AM0011P1", "ATSKEN=1000000007|ATSIMI=5551234|ATSIST=H|ATSILY=Heimasími|ATSIBR=10324")
        Data.Seed("AM0008P1", "AMKENN=1000000007|AMTEXT=Fyrsta athugasemd|AMSTDD=2|AMSTMM=3|AMSTAA=2024|AMSTUS=anna")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Skipped when the form was never shown or has already closed itself, as in
        ' NoKerfRecordTellsAndCloses, TilBakaCloses and IdleTimerCloses.
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
    End Sub

    ''' <summary>
    ''' Builds one record as |-separated FIELD=value pairs; keyName lets ATRANA differ from the
    ''' shown name. Only multiples of 5 get ATKTALA = 2000000000 + (50 − i) × 10: i = 10 gives
    ''' 2000000400 and i = 40 gives 2000000100.
    ''' </summary>
    Private Shared Function Person(i As Integer, name As String, Optional keyName As String = Nothing) As String
        Return "ATKERFI=" & (1000000000L + i) & "|ATNAFN=" & name & "|ATRANA=" & NameKey(If(keyName, name)) &
               If(i Mod 5 = 0, "|ATKTALA=" & (2000000000L + (50 - i) * 10), "") &
               "|ATFDAGS=15031980|ATPONR=101|ATHEIM=Laugavegur " & i & "|ATSVPO=0000|ATSVSK=1000|ATRFAN=DK|ATKYN=2|ATKBEID=5000000009"
    End Function

    ''' <summary>The ATRANA key: the name in the collation alphabet (ASCII letters here), 26 wide, and a 5-digit tail.</summary>
    Private Shared Function NameKey(name As String) As String
        ' Each upper-cased letter A to Z becomes the character of abc at index AscW(ch) − 65 (A at
        ' 0, Z at 25); other characters, spaces included, are kept. The result is padded to 26
        ' characters before the tail is added.
        Const abc As String = "ACDEGIJKLNOPQRSUVXYZacdefh"
        Return String.Concat(name.ToUpper().Select(Function(ch) If(ch >= "A"c AndAlso ch <= "Z"c, abc(AscW(ch) - 65), ch))).PadRight(26) & "10100"
    End Function

    Private Function Show() As Kerfiskennitolur
        ' Assigned before Show runs the form's load, so Dispose still reaches a form that was
        ' shown inside Answering.
        Form = New Kerfiskennitolur()
        Form.Show()
        Return Form
    End Function

    Private Function Ctl(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    Private Function Grid(name As String, column As String) As String()
        ' Covers only the rows loaded so far; Trim removes field-width padding so values compare
        ' with plain text.
        Return Ctl(Of DataGridView)(name).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).Value).Trim()).ToArray()
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does (OnKeyDown, OnLostFocus, …).</summary>
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' GetMethod with Instance and NonPublic finds the protected OnXxx method the control
        ' inherits; invoking it fires the control's event and thus the form's handlers. A misspelt
        ' name gives Nothing and Invoke then throws.
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>Types into a search box and presses Enter.</summary>
    Private Function Search(box As String, text As String) As List(Of String)
        Dim tb As TextBox = Ctl(Of TextBox)(box)
        tb.Text = text
        Return Answering(Sub() Raise(tb, "OnKeyDown", New KeyEventArgs(Keys.Enter)))
    End Function

    ''' <summary>Double-clicks the grid row of a system ID.</summary>
    Private Sub Open(kerfi As String)
        Dim g As DataGridView = Ctl(Of DataGridView)("dataGrid1")
        ' The ID must be among the loaded rows: IndexOf gives −1 otherwise and Rows(-1) throws.
        Dim row As DataGridViewRow = g.Rows(Array.IndexOf(Grid("dataGrid1", "wATKERFI"), kerfi))
        g.CurrentCell = row.Cells(1)
        row.Selected = True
        Raise(g, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub TitleShowsNewestKerfDate()
        Assert.EndsWith("Gögn síðast uppfærð: 05.03.2024", Show().Text)
    End Sub

    <Fact>
    Public Sub NoKerfRecordTellsAndCloses()
        ' No KERF record is left, so the form shows one message and closes itself during Show.
        Data.Seed("AM0018P1", "AMARTAL=2025|AMDAGSC=01.01.2025|AMSKRA=ANNAD")
        Dim shown As List(Of String) = Answering(Sub() Show())
        Assert.StartsWith("Hafið samband", Assert.Single(shown))
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub PhoneTypesListed()
        Show()
        Assert.Equal({"H - Heima", "V - Vinna"}, Ctl(Of ComboBox)("cbogSimaTeg").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub FirstFortyBySystemId()
        Show()
        Dim ids As String() = Grid("dataGrid1", "wATKERFI")
        ' Only 40 of the 45 records load at first, in system ID order; scrolling to the end adds
        ' 41 to 45.
        Assert.Equal(40, ids.Length)
        Assert.Equal({"1000000001", "1000000040"}, {ids(0), ids(39)})
        Assert.Equal("NafnB Jonsson", Grid("dataGrid1", "wATNAFN")(0))
    End Sub

    <Fact>
    Public Sub ScrollToEndAddsNextRows()
        Show()
        WheelToEnd(Ctl(Of DataGridView)("dataGrid1"))
        Dim ids As String() = Grid("dataGrid1", "wATKERFI")
        Assert.Equal(45, ids.Length)
        Assert.Equal("1000000045", ids(44))
    End Sub

    <Fact>
    Public Sub SearchBySystemIdOpensExactHit()
        Show()
        ' An exact ID both positions the list, now 30 to 45, and opens that person, whose label
        ' starts with the ID split 6 + 4.
        Search("IOKERFI", "1000000030")
        Dim ids As String() = Grid("dataGrid1", "wATKERFI")
        Assert.Equal({"1000000030", "1000000045"}, {ids(0), ids.Last()})
        Assert.StartsWith("100000-0030", Ctl(Of Label)("lblKennitalaogNafn").Text)
    End Sub

    <Fact>
    Public Sub SearchByNationalId()
        Show()
        ' 2000000100 is i = 40; the list runs up from there to 2000000150 (i = 35) and 2000000200
        ' (i = 30), leaving out 2000000050 (i = 45), which is below it.
        Search("IOKENN", "2000000100")
        Assert.Equal({"2000000100", "2000000150", "2000000200"}, Grid("dataGrid1", "wATKTALA").Take(3))
        Assert.Equal("1000000040", Grid("dataGrid1", "wATKERFI")(0))
        Assert.Contains("ATH --> Aðili færður í þjóðskrá með kennitölu: 200000-0100", Ctl(Of Label)("lblKennitalaogNafn").Text)
    End Sub

    <Fact>
    Public Sub SearchByNameReordersAndTranslates()
        ' Keys hold first, last, then middle names: the typed "First Middle Last" is reordered so.
        Data.Seed("AM0540P1", Person(1, "Anna Arnardottir Bjarnason", "Anna Bjarnason Arnardottir"),
                  Person(2, "Anna Jonsdottir Bjarnason", "Anna Bjarnason Jonsdottir"), Person(3, "Anna Bjarnason Jonsdottir", "Anna Jonsdottir Bjarnason"))
        Show()
        ' Reordered to first, last, middle, the typed name is exactly record 2's key, so record 2
        ' comes first and record 3, whose key follows, second; record 1's key sorts before it and
        ' is not at the top.
        Search("IONAFN", "Anna Jonsdottir Bjarnason")
        Assert.Equal({"Anna Jonsdottir Bjarnason", "Anna Bjarnason Jonsdottir"}, Grid("dataGrid1", "wATNAFN").Take(2))
    End Sub

    <Fact>
    Public Sub WrongSearchInputIsRefused()
        Show()
        Dim tb As TextBox = Ctl(Of TextBox)("IOKERFI")
        Dim kt As TextBox = Ctl(Of TextBox)("IOKENN")
        tb.Text = "12a"
        ' The check runs when the box loses focus, so moving focus to the other box raises the
        ' message.
        Assert.Equal({"Bara mega vera tölustafir í kerfiskennitölusvæðinu"}, Answering(Sub() kt.Focus()))
        ' Emptied first, so the next focus move raises nothing and needs no Answering.
        tb.Text = ""
        kt.Focus()
        kt.Text = "x"
        Assert.Equal({"Bara mega vera tölustafir í kennitölusvæðinu"}, Answering(Sub() tb.Focus()))
        kt.Text = ""
        Assert.Equal({"Setja þarf inn kerfiskennitölu, kennitölu eða nafn"}, Answering(Sub() Ctl(Of Button)("btnLeita").PerformClick()))
    End Sub

    <Fact>
    Public Sub EkkertSearchesFromBlankName()
        Show()
        Search("IONAFN", "Zeta Jonsson")
        Search("IONAFN", "ekkert")
        ' "ekkert" searches from a blank name and is expected to put record 26 first, the only one
        ' whose letter wrapped to A; the first search had moved the list away from there.
        Assert.Equal("1000000026", Grid("dataGrid1", "wATKERFI")(0))
    End Sub

    <Fact>
    Public Sub DoubleClickShowsPerson()
        Show()
        Open("1000000007")
        ' The label uses the AM0050P1 name; the boxes show Person's fixed fields with their
        ' looked-up names, 15031980 as 15.03.1980 and ATKYN 2 as text.
        Assert.Equal("100000-0007  Nafni Hákon Jónsson", Ctl(Of Label)("lblKennitalaogNafn").Text)
        Assert.Equal({"Laugavegur 7", "101 Reykjavík", "0000 Reykjavíkurborg", "1000 Kópavogur", "DK Danmörk", "5000000009 Umboð ehf", "15.03.1980", "Kona 18 ára og eldri"},
                     {"txtEHeimili", "txtEPostfang", "txtESvfelag", "txtESkattsvf", "txtERikisfang", "txtEUmbodsm", "txtFDagur", "txtEKyn"}.Select(Function(n) Ctl(Of TextBox)(n).Text.TrimEnd()))
        ' Replacing the postcode file while the form is open leaves 101 unknown, so the second
        ' Open shows that the lookup is read again for each person opened.
        Data.Seed("AM0005P1", "APPONR=600|APPOST=Akureyri")
        Open("1000000007")
        Assert.Equal("101 - Finnst ekki", Ctl(Of TextBox)("txtEPostfang").Text)
    End Sub

    <Fact>
    Public Sub DoubleClickShowsPhonesAndNotes()
        Show()
        Open("1000000007")
        Assert.Equal({"5551234"}, Grid("dataGrid2", "zATSIMI"))
        Assert.Equal({"Heima"}, Grid("dataGrid2", "zTEGUND"))
        Assert.Equal({"Fyrsta athugasemd"}, Grid("dataGrid3", "yAMTEXT"))
        ' AMSTDD 2, AMSTMM 3 and AMSTAA 2024 show as 02.03.24.
        Assert.Equal({"02.03.24"}, Grid("dataGrid3", "yAMDAGS"))
    End Sub

    <Fact>
    Public Sub DoubleClickLogsTheView()
        ' Set before Show; the constructor puts " " back for the other tests.
        Globals.xgblBirtaLogg = "J"
        ' An older entry for the same person, so the log grid must list both, the new one first.
        Data.Seed("AM0016P1", "ALKENN=1000000007|ALTEXT=Eldri|ALSTDD=1|ALSTMM=1|ALSTAA=2020|ALSTTT=101010|ALSTUS=anna")
        Show()
        Open("1000000007")
        Dim log As Dictionary(Of String, String) = Data.Records("AM0016P1").Single(Function(r) r("ALTEXT").StartsWith("Þjóðarsýn"))
        Assert.Equal("1000000007", log("ALKENN"))
        Assert.Equal("Þjóðarsýn/K - Færsla skoðuð", log("ALTEXT").Trim())
        Ctl(Of TabControl)("tabControl1").SelectedIndex = 2
        Assert.True(Ctl(Of DataGridView)("dataGridLoggU").Visible)
        Assert.Equal({"Þjóðarsýn/K - Færsla skoðuð", "Eldri"}, Grid("dataGridLoggU", "yALTEXT"))
    End Sub

    <Fact>
    Public Sub AddNote()
        Show()
        Open("1000000007")
        Ctl(Of TabControl)("tabControl1").SelectedIndex = 2
        Ctl(Of TextBox)("txtAnnall").Text = "Ný athugasemd"
        ' Stored under the opened person's system ID and shown in the notes grid; an empty text is
        ' then refused.
        Ctl(Of Button)("btnAddAnnall").PerformClick()
        Assert.Contains(Data.Records("AM0008P1"), Function(r) r("AMKENN") = "1000000007" AndAlso r("AMTEXT").Trim() = "Ný athugasemd")
        Assert.Contains("Ný athugasemd", Grid("dataGrid3", "yAMTEXT"))
        Ctl(Of TextBox)("txtAnnall").Text = ""
        Assert.Equal({"Þú þarft að setja einhvern texta í færsluna"}, Answering(Sub() Ctl(Of Button)("btnAddAnnall").PerformClick()))
    End Sub

    ''' <summary>Opens the phones tab, selects its first row and picks a context-menu item.</summary>
    Private Sub PhoneMode(menu As String)
        ' Row 0 is made current only when there is one, so a person with no phones reaches the
        ' menu handler with no row.
        Ctl(Of TabControl)("tabControl1").SelectedIndex = 1
        Dim g As DataGridView = Ctl(Of DataGridView)("dataGrid2")
        If g.RowCount > 0 Then g.CurrentCell = g.Rows(0).Cells(0)
        Ctl(Of ToolStripMenuItem)(menu).PerformClick()
    End Sub

    Private Function Phones() As String()
        ' Each phone record as "kenn number type description", sorted so checks ignore the stored
        ' order.
        Return Data.Records("AM0011P1").Select(Function(r) r("ATSKEN") & " " & r("ATSIMI") & " " & r("ATSIST") & " " & r("ATSILY").Trim()).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub AddPhone()
        Show()
        Open("1000000007")
        PhoneMode("toolStripMnuNy")
        Ctl(Of TextBox)("txtwNumer").Text = "8881234"
        Ctl(Of ComboBox)("cbogSimaTeg").SelectedIndex = 1
        Ctl(Of TextBox)("txtwLysing").Text = "Vinnusími"
        Ctl(Of Button)("btnSimiAdd").PerformClick()
        Assert.Equal({"1000000007 5551234 H Heimasími", "1000000007 8881234 V Vinnusími"}, Phones())
        Assert.Equal({"5551234", "8881234"}, Grid("dataGrid2", "zATSIMI"))
        Assert.Equal("Búið að stofna nýja færslu", Ctl(Of Label)("MSG").Text)
    End Sub

    <Fact>
    Public Sub AddPhoneRefusesTakenOrBadNumber()
        Show()
        Open("1000000007")
        PhoneMode("toolStripMnuNy")
        Dim nr As TextBox = Ctl(Of TextBox)("txtwNumer")
        Dim add As Button = Ctl(Of Button)("btnSimiAdd")
        nr.Text = "5551234"
        ' Refused in turn: a number the person already has, one with a non-digit, and none at all;
        ' only the seeded phone remains.
        Assert.Equal({"Símanúmer til fyrir..."}, Answering(Sub() add.PerformClick()))
        nr.Text = "555-1234"
        Assert.Equal({"ATH: Bara má slá inn tölustafi í símanúmer !"}, Answering(Sub() add.PerformClick()))
        nr.Text = ""
        Assert.Equal({"ATH: Slá þarf inn símanúmer !"}, Answering(Sub() add.PerformClick()))
        Assert.Single(Phones())
    End Sub

    <Fact>
    Public Sub ChangePhone()
        Show()
        Open("1000000007")
        PhoneMode("toolStripMnuBreyta")
        Assert.Equal("5551234", Ctl(Of TextBox)("txtwNumer").Text)
        Assert.Equal("H - Heima", CStr(Ctl(Of ComboBox)("cbogSimaTeg").SelectedItem))
        Ctl(Of TextBox)("txtwNumer").Text = "5559999"
        Ctl(Of TextBox)("txtwLysing").Text = "Nýr sími"
        Ctl(Of Button)("btnChange").PerformClick()
        Assert.Equal({"1000000007 5559999 H Nýr sími"}, Phones())
        Assert.Equal("Búið að uppfæra færsluna", Ctl(Of Label)("MSG").Text)
    End Sub

    <Fact>
    Public Sub ChangeOntoAnotherOfThePersonsNumbersIsRefused()
        ' Two phones for one person, so the first can be changed onto the second's number.
        Data.Seed("AM0011P1", "ATSKEN=1000000007|ATSIMI=5551234|ATSIST=H|ATSILY=Heimasími", "ATSKEN=1000000007|ATSIMI=8881234|ATSIST=V|ATSILY=Vinnusími")
        Show()
        Open("1000000007")
        Dim before As String() = Phones()
        PhoneMode("toolStripMnuBreyta")
        Ctl(Of TextBox)("txtwNumer").Text = "8881234"
        Assert.Equal({"Ekki var hægt að breyta færslu !"}, Answering(Sub() Ctl(Of Button)("btnChange").PerformClick()))
        Assert.Equal(before, Phones())
    End Sub

    <Fact>
    Public Sub DeletePhone()
        Show()
        Open("1000000007")
        PhoneMode("toolStripMnyEyda")
        Ctl(Of Button)("btnSimiEyda").PerformClick()
        Assert.Empty(Phones())
        Assert.Empty(Grid("dataGrid2", "zATSIMI"))
        Assert.Equal("Búið að eyða færslunnni", Ctl(Of Label)("MSG").Text)
    End Sub

    <Fact>
    Public Sub ChangeOrDeleteWithoutPhonesIsRefused()
        Show()
        ' 1000000008 has no phones, so each menu item refuses with its own message.
        Open("1000000008")
        Assert.Equal({"Engar færslur til að breyta"}, Answering(Sub() PhoneMode("toolStripMnuBreyta")))
        Assert.Equal({"Engar færslur til að eyða"}, Answering(Sub() PhoneMode("toolStripMnyEyda")))
    End Sub

    <Fact>
    Public Sub CopyMenus()
        Show()
        Open("1000000010")
        ' The list's menu opens on a right click, which raises the grid's MouseClick too.
        Raise(Ctl(Of DataGridView)("dataGrid1"), "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        ' Each item copies one value of the right-clicked row: system ID, national ID 2000000400
        ' for i = 10, ATNAFN, then a line of fields joined by spaces.
        Ctl(Of ToolStripMenuItem)("MnuAfritaKerfis").PerformClick()
        Assert.Equal("1000000010", Clipboard.GetText())
        Ctl(Of ToolStripMenuItem)("MnuAfritaKtolu").PerformClick()
        Assert.Equal("2000000400", Clipboard.GetText())
        Ctl(Of ToolStripMenuItem)("mnuAfritaKtoluNafn").PerformClick()
        Assert.Equal("NafnK Jonsson", Clipboard.GetText())
        Ctl(Of ToolStripMenuItem)("MnuAfritaLinu").PerformClick()
        Assert.Equal("1000000010  NafnK Jonsson   Laugavegur 10  101 Reykjavík  DK Danmörk", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub TilBakaCloses()
        Show()
        Ctl(Of Button)("btnBuid").PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub IdleTimerCloses()
        Globals.xgblTimerTimi2 = 200
        Show()
        Dim until As Date = Date.Now.AddSeconds(5)
        ' DoEvents pumps the form's messages every 20 ms so it can close itself, until it is
        ' disposed or 5 seconds pass.
        Do Until Form.IsDisposed OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Form.IsDisposed)
    End Sub
End Class
