Imports BrinoRen

''' <summary>The main window reads the user's view-log permission from the user file AM0065P.</summary>
Public Class TalnefenTests
    Private ReadOnly Data As New TestData()

    Private Function BirtaLoggAfterLoad() As String
        Globals.xgblBirtaLogg = " "
        Using main As New Talnefen()
            main.Show()
        End Using
        Return Globals.xgblBirtaLogg
    End Function

    <Fact>
    Public Sub UserRecordSetsBirtaLogg()
        Data.Seed("AM0065P1", "ANUSER=nobody|ANLEYFI=N", "ANUSER=" & Environment.UserName & "|ANLEYFI=J")
        Assert.Equal("J", BirtaLoggAfterLoad())
    End Sub

    <Fact>
    Public Sub NoUserRecordLeavesBlank()
        Data.Seed("AM0065P1", "ANUSER=nobody|ANLEYFI=J")
        Assert.Equal(" ", BirtaLoggAfterLoad())
    End Sub
End Class
