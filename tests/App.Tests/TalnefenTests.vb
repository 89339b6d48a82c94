Imports BrinoRen

''' <summary>The main window reads the user's view-log permission from the user file AM0065P.</summary>
Public Class TalnefenTests
    ''' <summary>
    ''' The TestData constructor points the database at a new empty folder and reopens
    ''' Globals.FerliDB, so each test here starts with no records.
    ''' </summary>
    Private ReadOnly Data As New TestData()

    Private Function BirtaLoggAfterLoad() As String
        ' A single space is stored before loading, so the result shows whether loading the window
        ' wrote the permission at all.
        Globals.xgblBirtaLogg = " "
        Using main As New Talnefen()
            main.Show()
        End Using
        Return Globals.xgblBirtaLogg
    End Function

    <Fact>
    Public Sub UserRecordSetsBirtaLogg()
        ' Only the second record's ANUSER matches the current Windows user name, so its ANLEYFI
        ' value J is expected rather than the N of the first record.
        Data.Seed("AM0065P1", "ANUSER=nobody|ANLEYFI=N", "ANUSER=" & Environment.UserName & "|ANLEYFI=J")
        Assert.Equal("J", BirtaLoggAfterLoad())
    End Sub

    <Fact>
    Public Sub NoUserRecordLeavesBlank()
        Data.Seed("AM0065P1", "ANUSER=nobody|ANLEYFI=J")
        ' No record matches the current user, so the value set before loading is still there.
        Assert.Equal(" ", BirtaLoggAfterLoad())
    End Sub
    <Fact>
    Public Sub ButtonsOpenTheRegisters()
        Using main As New Talnefen()
            main.Show()
            For Each register As String In {"Horfinna", "Kerfiskennitolur", "Utangards", "Postnumer", "Sveitarfelag"}
                Dim seen As New List(Of String)
                ' The timer ticks run inside any message loop the click enters. Each tick closes
                ' every open form except the main window and records its type name, and message
                ' boxes are answered OK.
                Dim timer As New Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub()
                                           For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               If f Is main Then Continue For
                                               seen.Add(f.GetType().Name)
                                               If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.OK Else f.Close()
                                           Next
                                       End Sub
                timer.Start()
                Member(Of Button)(main, "btn" & register).PerformClick()
                timer.Dispose()
                ' The opened form's type name must equal the button name without its btn prefix.
                Assert.Contains(register, seen)
            Next
        End Using
    End Sub
End Class
