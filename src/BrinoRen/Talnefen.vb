Namespace BrinoRen
''' <summary>
''' Main window: one button for each register, each opened with ShowDialog. Globals ends the
''' program when it closes.
''' </summary>
Partial Public Class Talnefen

    Public Sub New()
        InitializeComponent()
        Me.Font = SystemFonts.IconTitleFont
    End Sub

End Class
End Namespace
