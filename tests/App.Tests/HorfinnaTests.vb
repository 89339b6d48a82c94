Imports System.Reflection
Imports BrinoRen

''' <summary>The register of departed persons, run on a seeded data folder through its own controls.</summary>
Public Class HorfinnaTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates this class afresh for each test, so every test seeds its own data folder.
    ''' </summary>
    Private ReadOnly Data As New TestData()
    ''' <summary>
    ''' Set by Open. Dispose closes it if a test leaves it open.
    ''' </summary>
    Private Form As Horfinna

    ' Jón Páll (in the register) has a living spouse (AM0001P, with a company under her ID), a
    ' departed family head (AM0020P only), a phone number and a note.
    Private Const Jon As String = "1203452219", Spouse As String = "0507472769", Head As String = "1504452339"

    ''' <summary>
    ''' Seeds the register AM0020P1 with four persons plus extra generated ones. It also seeds the
    ''' files the person view joins to: spouse and company, name line, municipality, postcode, phone
    ''' types, phones, notes and update dates.
    ''' </summary>
    Private Sub SeedRegister(Optional extra As Integer = 0)
        Dim rows As New List(Of String) From {
            "ATKENN=101502469|ATNAFN=Anna Jónsdóttir|ATRANA=" & Key("ARRA NTRYETZZLX") & "|ATHEIM=Aðalstræti 2",
            "ATKENN=" & Jon & "|ATNAFN=Jón Páll Sigurðsson|ATRANA=" & Key("NTR YLJaXFYYSR UBPP") & "|ATHEIM=Laugavegur 5|ATSVFE=0000|ATKYN=1|ATFJSK=" & Head &
                "|ATHJU=3|ATMAKI=" & Spouse & "|ATAFDR=Lést|ATDAGSA=15032010|ATDABR=160310",
            "ATKENN=" & Head & "|ATNAFN=Björn Jónsson|ATRANA=" & Key("CNkXR NTRYYSR") & "|ATHEIM=Suðurgata 3",
            "ATKENN=1801502109|ATNAFN=Jón Sigurðsson|ATRANA=" & Key("NTR YLJaXFYYSR") & "|ATHEIM=Vesturgata 1"}
        ' Extra ids are 2000000000 + i, so i = 1 gives "2000000001". They sort after the four
        ' seeded ids, and SeedRegister(60) gives 64 rows in all.
        For i As Integer = 1 To extra
            rows.Add("ATKENN=" & (2000000000L + i).ToString() & "|ATNAFN=Maður " & i & "|ATHEIM=Vegur " & i)
        Next
        Data.Seed("AM0020P1", rows.ToArray())
        Data.Seed("AM0001P1",
            "ATKENN=" & Spouse & "|ATEINK=E|ATNAFN=Guðrún Ólafsdóttir|ATFJSK=" & Head & "|ATFART=1947|ATHEIM=Laugavegur 5|ATPONR=101",
            "ATKENN=5501012340|ATEINK=F|ATNAFN=Guðrún ehf|ATFJSK=" & Spouse & "|ATHEIM=Laugavegur 5|ATPONR=101")
        Data.Seed("AM0050P1", "ALKENN=" & Jon & "|ALBNAF=Jón Páll Sigurðsson f. 1945")
        Data.Seed("AM0004P1", "ASSVNR=0000|ASSVFE=Reykjavík")
        Data.Seed("AM0005P1", "APPONR=101|APPOST=Reykjavík")
        ' Phone types are seeded as type 2 before type 1. PhoneTypesListed expects "1 - Heima"
        ' first.
        Data.Seed("AM0015P1", "ATSIST=2|ATSITE=Farsími", "ATSIST=1|ATSITE=Heima")
        Data.Seed("AM0011P1", "ATSKEN=" & Jon & "|ATSIMI=5551234|ATSIST=1|ATSILY=Gamla heimilið|ATSIBR=10110")
        Data.Seed("AM0008P1", "AMKENN=" & Jon & "|AMTEXT=Dánarbú afgreitt|AMSTDD=2|AMSTMM=3|AMSTAA=2010|AMSTTT=101010|AMSTUS=anna")
        ' Of the three rows, only the 2023 and 2024 rows are HORF. The title test expects
        ' 05.06.2024, so the 2025 UTAN row is not taken as the newest.
        Data.Seed("AM0018P1", "AMARTAL=2023|AMDAGSC=01.02.2023|AMSKRA=HORF", "AMARTAL=2024|AMDAGSC=05.06.2024|AMSKRA=HORF",
                  "AMARTAL=2025|AMDAGSC=07.07.2025|AMSKRA=UTAN")
    End Sub

    ''' <summary>A name key as the host keeps it: translated name, then five digits at the right end.</summary>
    Private Shared Function Key(translated As String) As String
        ' Pads the given text to 26 characters and appends "12345", which gives a 31-character
        ' key.
        Return translated.PadRight(26) & "12345"
    End Function

    ''' <summary>
    ''' Builds a new form and returns the list Answering gives for Show, so a test can check what
    ''' the form reports while it loads.
    ''' </summary>
    Private Function Open() As List(Of String)
        Form = New Horfinna()
        Return Answering(Sub() Form.Show())
    End Function

    ''' <summary>
    ''' Looks up a member of the current Form by name, typed as T.
    ''' </summary>
    Private Function C(Of T)(name As String) As T
        Return Member(Of T)(Form, name)
    End Function

    ''' <summary>Raises a control's event the way Windows Forms does, through its On… method.</summary>
    Private Shared Sub Raise(target As Object, onMethod As String, e As EventArgs)
        ' Looks up the On… method by name with exactly e's runtime type and includes non-public
        ' methods, since those handlers are protected on controls. A wrong name or argument type
        ' makes GetMethod return Nothing, and the Invoke then fails.
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Function Cells(column As String) As List(Of String)
        ' Reads one column of every row of the main list, trimmed, in grid order.
        Return C(Of DataGridView)("dataGrid1").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).Value).Trim()).ToList()
    End Function

    Private Function Search(box As String, text As String) As List(Of String)
        C(Of TextBox)(box).Text = text
        ' Types the text and raises KeyDown with Return, the same path as pressing Enter in the
        ' box.
        Return Answering(Sub() Raise(C(Of TextBox)(box), "OnKeyDown", New KeyEventArgs(Keys.Return)))
    End Function

    ''' <summary>Selects a row of the list and double-clicks it.</summary>
    Private Function OpenRow(index As Integer) As List(Of String)
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid1")
        ' Clears the selection first so that only the chosen row is selected when the double-click
        ' is handled.
        grid.ClearSelection()
        grid.Rows(index).Selected = True
        Return Answering(Sub() Raise(grid, "OnDoubleClick", EventArgs.Empty))
    End Function

    Private Function Tree() As List(Of String)
        Dim all As New List(Of String)
        ' Walks depth-first and adds each node before its children, so the list follows the tree's
        ' top-to-bottom order.
        Dim walk As Action(Of TreeNodeCollection) = Sub(nodes)
                                                        For Each n As TreeNode In nodes
                                                            all.Add(n.Text.Trim())
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(C(Of TreeView)("treeFjolsk").Nodes)
        Return all
    End Function

    <Fact>
    Public Sub TitleShowsNewestHorfDate()
        SeedRegister()
        Open()
        ' The date is the newest AMDAGSC among the HORF rows of AM0018P1.
        Assert.Equal("Horfinna-skrá      Gögn síðast uppfærð: 05.06.2024", Form.Text)
    End Sub

    <Fact>
    Public Sub PhoneTypesListed()
        SeedRegister()
        Open()
        Assert.Equal({"1 - Heima", "2 - Farsími"}, C(Of ComboBox)("cbogSimaTeg").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub FirstFiftyRowsInIdOrderWithMarks()
        SeedRegister(60)
        Open()
        ' With 64 rows seeded, only 50 are expected in the grid at first.
        Dim ids As List(Of String) = Cells("wATKENNStrik")
        Assert.Equal(50, ids.Count)
        ' Ids are shown as ten digits with a hyphen after the sixth. The nine-digit 101502469
        ' gains a leading zero: "010150-2469".
        Assert.Equal({"010150-2469", "120345-2219", "150445-2339"}, ids.Take(3))
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid1")
        Assert.Equal({False, True}, {CBool(grid.Rows(0).Cells("wSimi").Value), CBool(grid.Rows(1).Cells("wSimi").Value)})
        ' Row 0 has no phone and no note, while row 1 has one of each in AM0011P1 and AM0008P1, so
        ' both mark columns read False, True.
        Assert.Equal({False, True}, {CBool(grid.Rows(0).Cells("wANNALL").Value), CBool(grid.Rows(1).Cells("wANNALL").Value)})
    End Sub

    <Fact>
    Public Sub EmptyRegisterSaysSoAndCloses()
        ' Only phone types are seeded and the register is empty, so Open is expected to give
        ' exactly one message and leave the form hidden.
        Data.Seed("AM0015P1", "ATSIST=1|ATSITE=Heima")
        Assert.Equal({"Hafið samband við Sýnikerfi ef þið viljið fá gögn í Horfinna-skrá !"}, Open())
        Assert.False(Form.Visible)
    End Sub

    <Fact>
    Public Sub ScrollingToTheEndLoadsTheNextRows()
        SeedRegister(60)
        Open()
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid1")
        ' The wheel goes on past the next rows to the end of the register: nothing more, the form stays open.
        Assert.Empty(Answering(Sub() WheelToEnd(grid)))
        ' 64 = the 4 seeded persons + 60 extra, so after scrolling the whole register is in the
        ' grid.
        Assert.Equal({64, True}, {CObj(grid.RowCount), Form.Visible})
        Assert.Equal("Maður 60", Cells("wATNAFN").Last())
    End Sub

    <Fact>
    Public Sub SearchByIdStartsAtTheIdAndOpensAnExactHit()
        SeedRegister()
        Open()
        ' "15" starts the list at the first id not below it. With no extra rows seeded, that gives
        ' only the ids beginning 15 and 18.
        Search("IOKENN", "15")
        Assert.Equal({"150445-2339", "180150-2109"}, Cells("wATKENNStrik"))
        ' A full ten-digit id matching a person also opens that person, filling the label from the
        ' AM0050P1 name line.
        Search("IOKENN", Jon)
        Assert.Equal("120345-2219", Cells("wATKENNStrik").First())
        Assert.Equal("120345-2219  Jón Páll Sigurðsson f. 1945", C(Of Label)("lblKennitalaogNafn").Text)
    End Sub

    <Fact>
    Public Sub SearchByNameUsesTheReorderedTranslatedKey()
        SeedRegister()
        Open()
        ' "Jón Páll Sigurðsson" is sought as "Jón Sigurðsson Páll"; Anna, Björn and Jón Sigurðsson sort before it.
        Search("IONAFN", "Jón Páll Sigurðsson")
        Assert.Equal({"Jón Páll Sigurðsson"}, Cells("wATNAFN"))
        Search("IONAFN", "ekkert")
        ' After a name with no match, the grid is expected to hold all four seeded rows.
        Assert.Equal(4, Cells("wATNAFN").Count)
        ' Typed, then left for the Leita button: the blanked key is sought, not the last name.
        Search("IONAFN", "Jón Páll Sigurðsson")
        C(Of TextBox)("IONAFN").Text = "ekkert"
        ' Focus leaving the box is raised before the button click so the form handles the box as
        ' it would when a user tabs out.
        Raise(C(Of TextBox)("IONAFN"), "OnLostFocus", EventArgs.Empty)
        Answering(Sub() C(Of Button)("btnLeita").PerformClick())
        Assert.Equal(4, Cells("wATNAFN").Count)
    End Sub

    <Fact>
    Public Sub SearchByAddressStartsAtTheAddress()
        SeedRegister()
        Open()
        ' Lower-case input still starts the list at "Laugavegur 5", and only that address and
        ' those after it in the list are expected.
        Search("IOHEIMA", "laugavegur")
        Assert.Equal({"Laugavegur 5", "Suðurgata 3", "Vesturgata 1"}, Cells("wATHEIM"))
    End Sub

    <Fact>
    Public Sub SearchRefusesBlankBoxesAndNonDigits()
        SeedRegister()
        Open()
        ' All three search boxes are blank here.
        Assert.Equal({"Setja þarf inn kennitölu, nafn eða heimili"}, Answering(Sub() C(Of Button)("btnLeita").PerformClick()))
        C(Of TextBox)("IOKENN").Text = "12a"
        ' Non-digits in the id box are refused when focus leaves it, before any search.
        Assert.Equal({"Bara mega vera tölustafir í kennitölusvæðinu"}, Answering(Sub() Raise(C(Of TextBox)("IOKENN"), "OnLostFocus", EventArgs.Empty)))
        C(Of TextBox)("IOKENN").Text = ""
    End Sub

    <Fact>
    Public Sub ClickClearsAndDoubleClickFillsThePersonTab()
        SeedRegister()
        Open()
        ' Row 1 is the second id in order, the person Jon.
        OpenRow(1)
        Assert.Equal("120345-2219  Jón Páll Sigurðsson f. 1945", C(Of Label)("lblKennitalaogNafn").Text)
        ' The municipality 0000 is joined with its AM0004P1 name, ATHJU 3 reads as married, and
        ' ATDAGSA 15032010 is shown as 15.03.2010. Born 12.03.45 and deceased 15.03.2010 gives an
        ' age of 65.
        Assert.Equal({"0000 Reykjavík", "Karlmaður 18 ára og eldri", "Gift(ur)", "15.03.2010", "65"},
                     {"txtESvfelag", "txtEKyn", "txtEHjusk", "txtEDagsAfdrif", "txtEAldur"}.Select(Function(n) C(Of TextBox)(n).Text.Trim()))
        Assert.Equal("050747-2769 Guðrún Ólafsdóttir", C(Of TextBox)("txtEMaki").Text.Trim())
        ' The family head is only in AM0020P1, so the text marks him as departed.
        Assert.Equal("150445-2339 Björn Jónsson/ Látin(n)", C(Of TextBox)("txtEFjolsk").Text.Trim())
        ' A single click empties the person tab and puts a hint to double-click into MSG.
        Raise(C(Of DataGridView)("dataGrid1"), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("", C(Of Label)("lblKennitalaogNafn").Text.Trim())
        Assert.Equal("Tvísmella þarf á línuna til að birta upplýsingar um aðila !", C(Of Label)("MSG").Text)
        C(Of DataGridView)("dataGrid1").ClearSelection()
        Raise(C(Of DataGridView)("dataGrid1"), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' With no row selected, a double-click leaves the person tab empty.
        Raise(C(Of DataGridView)("dataGrid1"), "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("", C(Of Label)("lblKennitalaogNafn").Text.Trim())
    End Sub

    <Fact>
    Public Sub DoubleClickFillsFamilyPhonesAndNotes()
        SeedRegister()
        Open()
        OpenRow(1)
        Dim nodes As List(Of String) = Tree()
        ' The spouse from AM0001P1 is the first node. Her address, with its AM0005P1 postcode
        ' name, and the company recorded under her id are below it.
        Assert.Equal("0507472769 - Guðrún Ólafsdóttir", nodes(0))
        Assert.Contains("Laugavegur 5 101 - Reykjavík", nodes)
        Assert.Contains("5501012340 - Guðrún ehf", nodes)
        Dim phones As DataGridViewRow = C(Of DataGridView)("dataGrid2").Rows(0)
        ' Phone type 1 is shown by its AM0015P1 name, Heima.
        Assert.Equal({"5551234", "Heima", "Gamla heimilið"}, {"zATSIMI", "zTEGUND", "zATSILY"}.Select(Function(n) CStr(phones.Cells(n).Value).Trim()))
        Dim notes As DataGridViewRow = C(Of DataGridView)("dataGrid3").Rows(0)
        ' The note date is built from AMSTDD 2, AMSTMM 3 and AMSTAA 2010 as day.month.two-digit
        ' year: "02.03.10".
        Assert.Equal({"Dánarbú afgreitt", "02.03.10"}, {"yAMTEXT", "yAMDAGS"}.Select(Function(n) CStr(notes.Cells(n).Value).Trim()))
    End Sub

    <Fact>
    Public Sub ViewIsLoggedAndTheLogShownOnlyWithBirtaLogg()
        SeedRegister()
        ' Globals is shared by all tests, so Dispose puts this flag back to a blank.
        Globals.xgblBirtaLogg = "J"
        Open()
        OpenRow(1)
        ' Opening one person is expected to write exactly one AM0016P1 record, holding the id and
        ' the view text.
        Dim log As Dictionary(Of String, String) = Data.Records("AM0016P1").Single()
        Assert.Equal({Jon, "Þjóðarsýn/H - Færsla skoðuð"}, {log("ALKENN"), log("ALTEXT").Trim()})
        C(Of TabControl)("tabControl1").SelectedIndex = 3
        Assert.True(C(Of DataGridView)("dataGridLoggH").Visible)
        Assert.Equal("Þjóðarsýn/H - Færsla skoðuð", CStr(C(Of DataGridView)("dataGridLoggH").Rows(0).Cells("yALTEXT").Value).Trim())
        Globals.xgblBirtaLogg = " "
        ' With the flag blank, opening the person again hides the log grid.
        OpenRow(1)
        Assert.False(C(Of DataGridView)("dataGridLoggH").Visible)
    End Sub

    <Fact>
    Public Sub NoteIsAddedAndEmptyTextRefused()
        SeedRegister()
        Open()
        OpenRow(1)
        C(Of TabControl)("tabControl1").SelectedIndex = 3
        ' An empty note text is refused with a message.
        Assert.Equal({"Þú þarft að setja einhvern texta í færsluna"}, Answering(Sub() C(Of Button)("btnAddAnnall").PerformClick()))
        C(Of TextBox)("txtAnnall").Text = "Erfingjar látnir vita"
        C(Of Button)("btnAddAnnall").PerformClick()
        Assert.Contains(Data.Records("AM0008P1"), Function(r) r("AMKENN") = Jon AndAlso r("AMTEXT").Trim() = "Erfingjar látnir vita")
        ' Two notes: the one seeded plus the one just added.
        Assert.Equal(2, C(Of DataGridView)("dataGrid3").RowCount)
    End Sub

    ''' <summary>
    ''' Goes to the phone tab and selects the first phone row if there is one. It then clicks the
    ''' menu item, types the number unless it is Nothing, and presses the button. All of this runs
    ''' inside Answering so any messages are returned.
    ''' </summary>
    Private Function PhoneAction(menu As String, number As String, button As String) As List(Of String)
        C(Of TabControl)("tabControl1").SelectedIndex = 2
        Dim grid As DataGridView = C(Of DataGridView)("dataGrid2")
        If grid.RowCount > 0 Then grid.Rows(0).Selected = True
        Return Answering(Sub()
                             C(Of ToolStripMenuItem)(menu).PerformClick()
                             If number IsNot Nothing Then C(Of TextBox)("txtwNumer").Text = number
                             C(Of Button)(button).PerformClick()
                         End Sub)
    End Function

    Private Function Phones() As List(Of String)
        Return Data.Records("AM0011P1").Select(Function(r) r("ATSIMI")).ToList()
    End Function

    <Fact>
    Public Sub PhoneNumberChangedAddedAndDeleted()
        SeedRegister()
        Open()
        OpenRow(1)
        ' Changing the selected phone replaces 5551234 in place, so AM0011P1 still holds a single
        ' record.
        PhoneAction("toolStripMnuBreyta", "5559999", "btnChange")
        Assert.Equal({"5559999"}, Phones())
        Assert.Equal("Búið að uppfæra færsluna", C(Of Label)("MSG").Text)
        ' Adding a number that is already stored is refused, and no record is added.
        Assert.Equal({"Símanúmer til fyrir..."}, PhoneAction("toolStripMnuNy", "5559999", "btnSimiAdd"))
        PhoneAction("toolStripMnuNy", "3548881111", "btnSimiAdd")
        Assert.Equal({"3548881111", "5559999"}, Phones().OrderBy(Function(p) p))
        Assert.Equal(2, C(Of DataGridView)("dataGrid2").RowCount)
        ' The test expects the selected row, 5559999, to be deleted, leaving only the newly added
        ' number.
        PhoneAction("toolStripMnyEyda", Nothing, "btnSimiEyda")
        Assert.Equal({"3548881111"}, Phones())
        Assert.Equal("Búið að eyða færslunnni", C(Of Label)("MSG").Text)
    End Sub

    <Fact>
    Public Sub CopyMenusCopyTheChosenRow()
        SeedRegister()
        Open()
        OpenRow(1)
        Dim copied As New List(Of String)
        For Each item As String In {"MnuAfritaLinu", "MnuAfritaKtolu", "mnuAfritaNafn", "mnuAfritaKtoluNafn"}
            C(Of ToolStripMenuItem)(item).PerformClick()
            copied.Add(Clipboard.GetText())
        Next
        ' The whole-line copy is id, name, two blanks and address, while the other three copy the
        ' id, the name, or both separated by one blank.
        Assert.Equal({Jon & " Jón Páll Sigurðsson  Laugavegur 5", Jon, "Jón Páll Sigurðsson", Jon & " Jón Páll Sigurðsson"}, copied)
    End Sub

    <Fact>
    Public Sub HelpTextsOnHover()
        SeedRegister()
        Open()
        Dim texts As New List(Of String)
        ' The form itself is among the targets, and it has its own hover text.
        For Each target As Object In {C(Of TextBox)("IOKENN"), C(Of TextBox)("IONAFN"), C(Of TextBox)("IOHEIMA"), Form, C(Of DataGridView)("dataGrid1")}
            Raise(target, "OnMouseHover", EventArgs.Empty)
            texts.Add(C(Of Label)("MSG").Text)
        Next
        Assert.Equal({"Aðalleit eftir kennitölu, hægt að bæta póstnúmeri við leit !", "Aðalleit eftir nafni og eftirnafni, hægt að bæta póstnúmeri við leit !",
                      "Aðalleit eftir heimili, hægt að bæta póstnúmeri við leit !", "Sláðu inn kennitölu eða leitaðu eftir nafni og tvísmelltu á þá línu sem þú vilt skoða !",
                      "Allar færslur birtast hér sem finnast m.v. leitarskilyrðin!"}, texts)
    End Sub

    <Fact>
    Public Sub TilBakaCloses()
        SeedRegister()
        Open()
        C(Of Button)("btnBuid").PerformClick()
        ' The button is expected to close and dispose the form, not just hide it.
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub IdleTimerCloses()
        SeedRegister()
        ' Set before Open so the form starts its idle timer with this value.
        Globals.xgblTimerTimi2 = 200
        Open()
        Dim until As Date = Date.Now.AddSeconds(5)
        ' Waits at most five seconds for the form to be disposed.
        Do While Not Form.IsDisposed AndAlso Date.Now < until
            ' DoEvents lets queued window messages, timer ticks among them, run on this thread
            ' while the test waits.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Form.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Resets the shared flag and disposes a form a test left open, so the next test starts
        ' from the same Globals state.
        Globals.xgblBirtaLogg = " "
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Dispose()
    End Sub
End Class
