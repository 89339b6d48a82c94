Imports System.IO
Imports ASNA.DataGate.Providers
Imports BrinoRen

''' <summary>The connection dialog in both cases Globals opens it for.</summary>
Public Class GrunnarTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test works on its own
    ''' TestData and its own folder.
    ''' </summary>
    Private ReadOnly Data As New TestData()

    ''' <summary>
    ''' Sets the ten-character case code in Globals.xgblFannGrunn before the dialog is built, and
    ''' resets xgblTilBaka to two blanks so a test can tell whether OK wrote to it. A server of
    ''' Nothing leaves the box as the dialog filled it, which MendsAWrongFolder needs in order to
    ''' read the stored path.
    ''' </summary>
    Private Function OpenGrunnar(case10 As String, server As String) As Grunnar
        Globals.xgblFannGrunn = case10
        Globals.xgblTilBaka = "  "
        Dim dialog As New Grunnar()
        dialog.Show()
        If server IsNot Nothing Then Member(Of TextBox)(dialog, "txtThjonn").Text = server
        Return dialog
    End Function

    ''' <summary>
    ''' Closes and reopens Globals.FerliDB and returns the character Open wrote into err. err starts
    ''' as "0"; the tests expect "1" while the name is missing or wrong and "0" once the dialog has
    ''' stored it.
    ''' </summary>
    Private Function Opens() As Char
        Dim err As Char = "0"c
        Globals.FerliDB.Close()
        Globals.FerliDB.Open(err)
        Return err
    End Function

    <Fact>
    Public Sub CreatesTheMissingName()
        ' Empties the names file that the environment variable points at, so no database name is
        ' known when the test starts.
        File.WriteAllText(Environment.GetEnvironmentVariable("DATAGATE_NAMES"), "")
        Dim folder As String = Path.Combine(Data.Folder, "gogn")
        Assert.Equal("1"c, Opens())
        Member(Of Button)(OpenGrunnar("EkkiTil   ", folder), "btnOK").PerformClick()
        Assert.Equal("OK", Globals.xgblTilBaka)
        Assert.Contains("*Public/FERLI-WinServer", DatabaseName.GetNames(True))
        Assert.Equal("0"c, Opens())
    End Sub

    <Fact>
    Public Sub MendsAWrongFolder()
        Dim names As String = Environment.GetEnvironmentVariable("DATAGATE_NAMES")
        ' Stores the name with the "horfin" folder under Data.Folder, a path on which the first
        ' open is expected to fail.
        File.WriteAllText(names, "*Public/FERLI-WinServer=" & Path.Combine(Data.Folder, "horfin") & Environment.NewLine)
        Assert.Equal("1"c, Opens())
        Dim dialog As Grunnar = OpenGrunnar("Rangur    ", Nothing)
        Dim box As TextBox = Member(Of TextBox)(dialog, "txtThjonn")
        Assert.Equal(Path.Combine(Data.Folder, "horfin"), box.Text)
        box.Text = Data.Folder
        Member(Of Button)(dialog, "btnOK").PerformClick()
        Assert.Equal("OK", Globals.xgblTilBaka)
        Assert.Equal("0"c, Opens())
    End Sub

    <Fact>
    Public Sub RefusesAnEmptyServer()
        Dim dialog As Grunnar = OpenGrunnar("EkkiTil   ", "  ")
        ' A server of two blanks gets one message, and TilBaka keeps its blanks while the dialog
        ' stays shown.
        Dim shown As List(Of String) = Answering(Sub() Member(Of Button)(dialog, "btnOK").PerformClick())
        Assert.Equal({"Vantar netþjón"}, shown)
        Assert.Equal("  ", Globals.xgblTilBaka)
        Assert.True(dialog.Visible)
    End Sub

    <Fact>
    Public Sub CancelLeavesTilBaka()
        Dim dialog As Grunnar = OpenGrunnar("EkkiTil   ", Data.Folder)
        ' The exit button hides the dialog and leaves TilBaka as OpenGrunnar set it.
        Member(Of Button)(dialog, "btnExit").PerformClick()
        Assert.Equal("  ", Globals.xgblTilBaka)
        Assert.False(dialog.Visible)
    End Sub
End Class
