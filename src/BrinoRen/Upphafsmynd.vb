#Disable Warning BC42105, BC42106, BC42107, BC42353


Imports Microsoft.Win32

Namespace BrinoRen
''' <summary>
''' Splash form shown while the connection is checked. Globals only hides it before opening the main
''' window.
''' </summary>
Public Class Upphafsmynd

    Protected Ind_Array As Char()
    Protected Ind1 As Char
    Protected Ind2 As Char

    Public Sub New()
        Ind1 = "0"c
        Ind2 = "0"c
        Ind_Array = New Char(99) {}
        For i As Integer = 0 To 99
            Ind_Array(i) = "0"c
        Next

        InitializeComponent()
        ' Use the Windows Icon Title font on all Windows
        ' If the end-user should change their Windows Icon Title font within Windows, this form will detect this
        ' and change it dynamically.
        Me.Font = SystemFonts.IconTitleFont

        ' If the end-user changes his Windows Icon Title font, adjust
        AddHandler SystemEvents.UserPreferenceChanged, _
          AddressOf SystemEvents_UserPreferenceChanged

    End Sub

    Private Sub Form1_Load( ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

    End Sub

    ' We'll respond to the change event by resetting the font
    Private Sub SystemEvents_UserPreferenceChanged(ByVal sender As Object,   ByVal e As UserPreferenceChangedEventArgs)
        Dim myCat As UserPreferenceCategory
        myCat = e.Category
        ' Only Window-category changes reset the font.
        If myCat = UserPreferenceCategory.Window
            Me.Font = SystemFonts.IconTitleFont
        End If
    End Sub


    ''' <summary>
    ''' SystemEvents is static and would keep this form reachable through the handler, so the
    ''' handler is removed here.
    ''' </summary>
    Private Sub Form1_FormClosing( ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unhook the event since we have no need for it
        RemoveHandler SystemEvents.UserPreferenceChanged, _
      AddressOf SystemEvents_UserPreferenceChanged
    End Sub

End Class
End Namespace
#Enable Warning BC42105, BC42106, BC42107, BC42353
