Imports BrinoRen

''' <summary>The register of persons outside the national register, driven through its controls.</summary>
Public Class UtangardsTests
    Implements IDisposable
    ' The form's files are Shared, opened once per process on the database of that moment, so all
    ' tests here share one data folder, emptied before each test.
    Private Shared ReadOnly Data As New TestData()
    ''' <summary>
    ''' Set by Open and disposed in Dispose.
    ''' </summary>
    Private Form As Utangards

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. Deleting AMFIL
    ''' empties the shared folder, and the idle timeout goes back to 30 minutes because
    ''' IdleTimerCloses lowers it.
    ''' </summary>
    Public Sub New()
        Dim dir As String = IO.Path.Combine(Data.Folder, "AMFIL")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        Globals.xgblTimerTimi2 = 30 * (60 * 1000)
    End Sub

    ''' <summary>The ID of person i (1-based): 1001000009, 1002000009, ...</summary>
    Private Shared Function Kt(i As Integer) As String
        ' Decimal arithmetic gives plain digits. For i=1 it is 1000000000+1000000+9 = 1001000009,
        ' and for i=30 it is 1030000009.
        Return (1000000000D + i * 1000000D + 9D).ToString()
    End Function

    ''' <summary>Seeds n persons in AM0040P (in reverse order) plus any other records, and opens the form.</summary>
    Private Function Open(n As Integer, ParamArray extra As String()) As Utangards
        Dim people As New List(Of String)
        ' Persons are written last to first, so the form has to sort them by ID itself.
        For i As Integer = n To 1 Step -1
            people.Add("ATKENN=" & Kt(i) & "|ATNAFN=Person " & i & "|ATEINK=E")
        Next
        ' Open(0) writes no person file, so a file seeded beforehand (OpenNames, OpenPerson) is
        ' kept. An empty Seed would overwrite it.
        If n > 0 Then Data.Seed("AM0040P1", people.ToArray())
        For Each s As String In extra
            ' Each extra is "FORMAT:record~record". The split stops at the first colon, and the
            ' records are separated by ~ because | already separates fields.
            Dim parts As String() = s.Split(New Char() {":"c}, 2)
            Data.Seed(parts(0), parts(1).Split("~"c))
        Next
        Form = New Utangards()
        Form.Show()
        ' Pumps pending messages so the work the form does on showing is finished before the test
        ' reads its controls.
        Application.DoEvents()
        Return Form
    End Function

    Private Function C(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    Private Function Rows(grid As String, column As String) As List(Of String)
        ' Convert.ToString turns a null cell into an empty string, and padding is trimmed off
        ' before comparing.
        Return C(Of DataGridView)(grid).Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(column).Value).Trim()).ToList()
    End Function

    Private Sub Raise(control As String, method As String, args As EventArgs)
        CallPrivate(C(Of Control)(control), method, args)
    End Sub

    Private Function Enter(box As String, text As String) As List(Of String)
        C(Of TextBox)(box).Text = text
        ' The Enter key is raised on the box through its private OnKeyDown. Any message boxes are
        ' answered OK, and their texts are returned.
        Return Answering(Sub() Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter)))
    End Function

    ''' <summary>Selects row i of the list and double-clicks it.</summary>
    Private Function View(i As Integer) As List(Of String)
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid1")
        ' Setting the current cell selects row i, which the double-click handler then acts on.
        grid.CurrentCell = grid.Rows(i).Cells("wATKENNStrik")
        Return Answering(Sub() Raise("dataGrid1", "OnDoubleClick", EventArgs.Empty))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Dispose()
        ' DoubleClickShowsThePersonPhonesNotesAndLogsTheView sets the view-log permission to J, so
        ' it is reset to a space for the next test.
        Globals.xgblBirtaLogg = " "
    End Sub

    <Fact>
    Public Sub TitleShowsDateOfNewestUtanRecord()
        ' The two UTAN records are dated 2023-01-05 and 2024-03-02. The HORF record is later but
        ' of another register, so the title must show 02.03.2024.
        Open(1, "AM0018P1:AMARTAL=2023|AMDAGS=20230105|AMDAGSC=05.01.2023|AMSKRA=UTAN~" &
                "AMARTAL=2024|AMDAGS=20240302|AMDAGSC=02.03.2024|AMSKRA=UTAN~" &
                "AMARTAL=2024|AMDAGS=20240601|AMDAGSC=01.06.2024|AMSKRA=HORF")
        Assert.EndsWith("Gögn síðast uppfærð: 02.03.2024", Form.Text)
    End Sub

    <Fact>
    Public Sub PhoneTypesListedInCodeOrder()
        ' The codes are seeded H, G, N, and the list must come out sorted by code as G, H, N.
        Open(1, "AM0015P1:ATSIST=H|ATSITE=Heima~ATSIST=G|ATSITE=GSM~ATSIST=N|ATSITE=Netfang")
        Assert.Equal({"G - GSM", "H - Heima", "N - Netfang"}, C(Of ComboBox)("cbogSimaTeg").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub FirstFortyRowsInIdOrderWithPhoneAndNoteMarks()
        ' 45 persons are seeded, a note is added for person 3 and a phone for person 5. Only the
        ' first 40 IDs appear, in ascending order.
        Open(45, "AM0008P1:AMKENN=" & Kt(3) & "|AMTEXT=x", "AM0011P1:ATSKEN=" & Kt(5) & "|ATSIMI=5551234|ATSIST=H")
        Dim ids As List(Of String) = Rows("dataGrid1", "wATKENN")
        Assert.Equal(Enumerable.Range(1, 40).Select(Function(i) Kt(i)), ids)
        ' The hyphenated column shows 1001000009 split after six digits as 100100-0009.
        Assert.Equal("100100-0009", Rows("dataGrid1", "wATKENNStrik")(0))
        Dim annall As List(Of String) = Rows("dataGrid1", "wANNALL"), simi As List(Of String) = Rows("dataGrid1", "wSimi")
        ' Person 3 sits at row index 2 and is the only row with a note mark. Person 5, at index 4,
        ' is the only row with a phone mark.
        Assert.Equal({2}, Enumerable.Range(0, 40).Where(Function(i) annall(i) = "True"))
        Assert.Equal({4}, Enumerable.Range(0, 40).Where(Function(i) simi(i) = "True"))
    End Sub

    <Fact>
    Public Sub EmptyRegisterSaysSoAndCloses()
        ' Open runs inside Answering because an empty register shows a message box while the form
        ' is being opened.
        Dim shown As List(Of String) = Answering(Sub() Open(0))
        Assert.StartsWith("Hafið samband við Hugvirki", shown.Single())
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ScrollingToTheEndLoadsTheNextRows()
        ' Only 40 rows load at first, and scrolling down has to bring in rows 41 to 45.
        Open(45)
        ' The wheel goes on past the next rows to the true end of the register: nothing more, the window stays open.
        Dim shown As List(Of String) = Answering(Sub() WheelToEnd(C(Of DataGridView)("dataGrid1")))
        Assert.Equal(Enumerable.Range(1, 45).Select(Function(i) Kt(i)), Rows("dataGrid1", "wATKENN"))
        Assert.Empty(shown)
        Assert.False(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SearchByIdPadsToTenDigitsAndOpensAnExactHit()
        Open(45)
        ' The search key 102 becomes 1020000000, so the list starts at the first ID at or above
        ' it, Kt(20) = 1020000009.
        Enter("IOKENN", "102")
        Assert.Equal(Kt(20), Rows("dataGrid1", "wATKENN")(0))
        ' An exact ID both heads the list and fills the person label with the hyphenated ID, two
        ' spaces, and the name.
        Enter("IOKENN", Kt(30))
        Assert.Equal(Kt(30), Rows("dataGrid1", "wATKENN")(0))
        Assert.Equal("103000-0009  Person 30", C(Of Label)("lblKennitalaogNafn").Text)
    End Sub

    <Fact>
    Public Sub SearchInputErrorsAreReported()
        Open(1)
        C(Of TextBox)("IOKENN").Focus()
        C(Of TextBox)("IOKENN").Text = "12a"
        ' Moving focus out of the ID box checks its text, and 12a draws the digits-only message.
        Assert.Equal({"Bara mega vera tölustafir í kennitölusvæðinu"}, Answering(Sub() C(Of TextBox)("IONAFN").Focus()))
        C(Of TextBox)("IOKENN").Text = ""
        ' With both search boxes empty, the search button asks for an ID or a name.
        Assert.Equal({"Setja þarf inn kennitölu eða nafn"}, Answering(Sub() C(Of Button)("btnLeita").PerformClick()))
    End Sub

    Private Function OpenNames() As Utangards
        ' The ATRANA values differ from the displayed names, and the name search runs on them.
        ' Open(0) then keeps these three records.
        Data.Seed("AM0040P1", "ATKENN=1|ATNAFN=Zophonías Pálsson|ATRANA=hSUKSRMAY UBPYYSR|ATEINK=E",
                  "ATKENN=2|ATNAFN=Anna Jónsdóttir|ATRANA=ARRA NTRYETZZLX|ATEINK=E",
                  "ATKENN=3|ATNAFN=Bjarni Benediktsson|ATRANA=CNAXRL CGRGELOZYYSR|ATEINK=E")
        Return Open(0)
    End Function

    <Fact>
    Public Sub SearchByNameListsFromTheCodedName()
        OpenNames()
        Enter("IONAFN", "bjarni")
        ' Anna is not listed, so the search positions the list at the hit and runs on from there
        ' rather than filtering.
        Assert.Equal({"Bjarni Benediktsson", "Zophonías Pálsson"}, Rows("dataGrid1", "wATNAFN"))
    End Sub

    <Fact>
    Public Sub SearchByNameEkkertStartsAtTheFirstName()
        OpenNames()
        Enter("IONAFN", "Zophonías")
        ' Searching for ekkert after another search lists from the first record again, so all
        ' three names appear.
        Enter("IONAFN", "ekkert")
        Assert.Equal({"Anna Jónsdóttir", "Bjarni Benediktsson", "Zophonías Pálsson"}, Rows("dataGrid1", "wATNAFN"))
    End Sub

    Private Function OpenPerson() As Utangards
        ' One person whose postcode, municipality codes, nationality and agent ID each have a
        ' matching lookup record seeded below, together with one phone and one note.
        Data.Seed("AM0040P1", "ATKENN=" & Kt(1) & "|ATNAFN=Jón Jónsson|ATEINK=E|ATSVSK=0000|ATSVPO=1000|ATPONR=101|ATPOST=Laugavegur 1|ATRFAN=DK|ATKYN=1|ATUMBM=" & Kt(9))
        Return Open(0, "AM0005P1:APPONR=101|APPOST=Reykjavík", "AM0004P1:ASSVNR=0000|ASSVFE=Reykjavíkurborg~ASSVNR=1000|ASSVFE=Kópavogur",
                    "AM0006P1:ARIFKO=DK|ARFANG=Danmörk", "AM0001P1:ATKENN=" & Kt(9) & "|ATNAFN=Umboðsmaður",
                    "AM0050P1:ALKENN=" & Kt(1) & "|ALBNAF=Jón Jónsson eldri", "AM0015P1:ATSIST=H|ATSITE=Heima~ATSIST=G|ATSITE=GSM",
                    "AM0011P1:ATSKEN=" & Kt(1) & "|ATSIMI=5551234|ATSIST=H|ATSILY=heima|ATSIBR=150324",
                    "AM0008P1:AMKENN=" & Kt(1) & "|AMTEXT=Fyrsta|AMSTDD=1|AMSTMM=2|AMSTAA=2024|AMSTUS=anna")
    End Function

    <Fact>
    Public Sub DoubleClickShowsThePersonPhonesNotesAndLogsTheView()
        ' Permission J makes the view log visible on the form.
        Globals.xgblBirtaLogg = "J"
        OpenPerson()
        View(0)
        ' The label takes the name from the AM0050P1 record, not the person's ATNAFN.
        Assert.Equal("100100-0009  Jón Jónsson eldri", C(Of Label)("lblKennitalaogNafn").Text)
        Assert.Equal("101 Reykjavík", C(Of TextBox)("txtEPostfang").Text.Trim())
        Assert.Equal("1000 Kópavogur", C(Of TextBox)("txtESvfelag").Text.Trim())
        Assert.Equal("0000 Reykjavíkurborg", C(Of TextBox)("txtESkattsvf").Text.Trim())
        Assert.Equal("DK Danmörk", C(Of TextBox)("txtERikisfang").Text.Trim())
        Assert.Equal(Kt(9) & " Umboðsmaður", C(Of TextBox)("txtEUmbodsm").Text.Trim())
        ' Sex code 1 shows as this text.
        Assert.Equal("Karlmaður 18 ára og eldri", C(Of TextBox)("txtEKyn").Text)
        Assert.Equal({"5551234"}, Rows("dataGrid2", "zATSIMI"))
        Assert.Equal({"Heima"}, Rows("dataGrid2", "zTEGUND"))
        ' The stored 150324 is displayed as 15.03.24, and the note's separate day 1, month 2, year
        ' 2024 fields as 01.02.24.
        Assert.Equal({"15.03.24"}, Rows("dataGrid2", "zATSIBR"))
        Assert.Equal({"Fyrsta"}, Rows("dataGrid3", "yAMTEXT"))
        Assert.Equal({"01.02.24"}, Rows("dataGrid3", "yAMDAGS"))
        ' Viewing writes exactly one AM0016P1 log record, keyed by the person's ID.
        Dim log As Dictionary(Of String, String) = Data.Records("AM0016P1").Single()
        Assert.Equal(Kt(1), log("ALKENN"))
        Assert.Equal("Þjóðarsýn/U - Færsla skoðuð", log("ALTEXT").Trim())
        Assert.Equal({"Þjóðarsýn/U - Færsla skoðuð"}, Rows("dataGridLoggU", "yALTEXT"))
        ' The postcode file now lacks 101, so viewing again shows the code followed by the
        ' not-found text.
        Data.Seed("AM0005P1", "APPONR=600|APPOST=Akureyri")
        View(0)
        Assert.Equal("101 - Finnst ekki", C(Of TextBox)("txtEPostfang").Text)
    End Sub

    <Fact>
    Public Sub ViewLogHiddenWithoutPermission()
        OpenPerson()
        View(0)
        ' Without permission, viewing still writes the log record, but the log grid stays empty
        ' and its label stays hidden.
        Assert.Single(Data.Records("AM0016P1"))
        Assert.Empty(Rows("dataGridLoggU", "yALTEXT"))
        Assert.False(C(Of Label)("label32").Visible)
    End Sub

    <Fact>
    Public Sub UnknownPersonIsReported()
        OpenPerson()
        ' Seeding no records empties the person file after the list has loaded, so double-clicking
        ' the listed row finds nobody.
        Data.Seed("AM0040P1")
        Assert.Equal({"Engin aðili finnst m.v. leit"}, View(0))
    End Sub

    <Fact>
    Public Sub AddNote()
        OpenPerson()
        View(0)
        ' Tab index 2 holds the notes.
        C(Of TabControl)("tabControl1").SelectedIndex = 2
        C(Of TextBox)("txtAnnall").Text = "Hringdi"
        C(Of Button)("btnAddAnnall").PerformClick()
        Assert.Equal({"Fyrsta", "Hringdi"}, Rows("dataGrid3", "yAMTEXT"))
        Dim note As Dictionary(Of String, String) = Data.Records("AM0008P1").Single(Function(r) r("AMTEXT").Trim() = "Hringdi")
        Assert.Equal(Kt(1), note("AMKENN"))
        ' The new note is stored under the person's ID with the current year in AMSTAA.
        Assert.Equal(Date.Today.Year.ToString(), note("AMSTAA"))
        C(Of TextBox)("txtAnnall").Text = ""
        ' A note with empty text is refused with a message.
        Assert.Equal({"Þú þarft að setja einhvern texta í færsluna"}, Answering(Sub() C(Of Button)("btnAddAnnall").PerformClick()))
    End Sub

    Private Function Phone(menu As String, number As String, button As String) As List(Of String)
        ' The menu item chooses add, change or delete mode before the number is typed and the
        ' button is pressed.
        C(Of ToolStripMenuItem)(menu).PerformClick()
        C(Of TextBox)("txtwNumer").Text = number
        Return Answering(Sub() C(Of Button)(button).PerformClick())
    End Function

    <Fact>
    Public Sub AddChangeAndDeletePhone()
        OpenPerson()
        View(0)
        ' Tab index 1 holds the phones.
        C(Of TabControl)("tabControl1").SelectedIndex = 1
        C(Of TextBox)("txtwLysing").Text = "vinna"
        Phone("toolStripMnuNy", "5559999", "btnSimiAdd")
        Assert.Equal("Búið að stofna nýja færslu", C(Of Label)("MSG").Text)
        Assert.Equal({"5551234", "5559999"}, Rows("dataGrid2", "zATSIMI"))
        Dim added As Dictionary(Of String, String) = Data.Records("AM0011P1").Single(Function(r) r("ATSIMI") = "5559999")
        ' The stored type is G, the first entry of the sorted type list.
        Assert.Equal("G", added("ATSIST"))
        ' The date is stored as ddMMyy with leading zeros removed. For example, 05 March 2024
        ' gives 050324, which is stored as 50324.
        Assert.Equal(Date.Today.ToString("ddMMyy").TrimStart("0"c), added("ATSIBR"))

        ' Row 1 holds the number just added, 5559999, which is changed to 5550000.
        C(Of DataGridView)("dataGrid2").CurrentCell = C(Of DataGridView)("dataGrid2").Rows(1).Cells("zATSIMI")
        Phone("toolStripMnuBreyta", "5550000", "btnChange")
        Assert.Equal("Búið að uppfæra færsluna", C(Of Label)("MSG").Text)
        Assert.Equal({"5550000", "5551234"}, Data.Records("AM0011P1").Select(Function(r) r("ATSIMI")).OrderBy(Function(s) s))

        ' The grid lists numbers in ascending order, so row 0 now holds 5550000, the number that
        ' is deleted.
        C(Of DataGridView)("dataGrid2").CurrentCell = C(Of DataGridView)("dataGrid2").Rows(0).Cells("zATSIMI")
        C(Of ToolStripMenuItem)("toolStripMnyEyda").PerformClick()
        C(Of Button)("btnSimiEyda").PerformClick()
        Assert.Equal("Búið að eyða færslunnni", C(Of Label)("MSG").Text)
        Assert.Equal({"5551234"}, Data.Records("AM0011P1").Select(Function(r) r("ATSIMI")))
    End Sub

    <Fact>
    Public Sub PhoneInputErrorsAreReported()
        OpenPerson()
        View(0)
        C(Of TabControl)("tabControl1").SelectedIndex = 1
        ' The number already stored, a number with a non-digit, and an empty number are each
        ' refused with their own message.
        Assert.Equal({"Símanúmer til fyrir..."}, Phone("toolStripMnuNy", "5551234", "btnSimiAdd"))
        Assert.Equal({"ATH: Bara má slá inn tölustafi í símanúmer !"}, Phone("toolStripMnuNy", "555-12", "btnSimiAdd"))
        Assert.Equal({"ATH: Slá þarf inn símanúmer !"}, Phone("toolStripMnuNy", "", "btnSimiAdd"))
        ' None of the refused numbers was stored.
        Assert.Single(Data.Records("AM0011P1"))
    End Sub

    <Fact>
    Public Sub CopyMenusCopyTheClickedRow()
        Open(3)
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid1")
        grid.CurrentCell = grid.Rows(1).Cells("wATKENNStrik")
        ' A left click raises the grid's MouseClick. The copy menus then use the current row, row
        ' 1, which holds person 2.
        Raise("dataGrid1", "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        C(Of ToolStripMenuItem)("MnuAfritaKtolu").PerformClick()
        Assert.Equal(Kt(2), Clipboard.GetText())
        C(Of ToolStripMenuItem)("mnuAfritaKtoluNafn").PerformClick()
        Assert.Equal(Kt(2) & " Person 2", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyLineAfterRightClickKeepsThePostcodeAndPlace()
        OpenPerson()
        View(0)
        ' The list's menu opens on a right click, which raises the grid's MouseClick too.
        Raise("dataGrid1", "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        C(Of ToolStripMenuItem)("MnuAfritaLinu").PerformClick()
        ' The copied line joins the ID, name, street, postcode with place, and nationality code
        ' with country name, separated by two or three spaces.
        Assert.Equal(Kt(1) & "  Jón Jónsson   Laugavegur 1  101 Reykjavík  DK Danmörk", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub TilBakaCloses()
        Open(1)
        ' The btnBuid button closes and disposes the form.
        C(Of Button)("btnBuid").PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub IdleTimerCloses()
        ' The idle timeout is cut to 200 ms. The constructor restores 30 minutes for the next
        ' test.
        Globals.xgblTimerTimi2 = 200
        Open(1)
        Dim until As Date = Date.Now.AddSeconds(5)
        ' The timer only fires while messages are pumped, so the loop pumps for up to five seconds
        ' or until the form is gone.
        Do While Not Form.IsDisposed AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Form.IsDisposed)
    End Sub
End Class
