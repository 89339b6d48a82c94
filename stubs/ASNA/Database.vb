' Stand-in for the DataGate server and its database names, which can't be had: a database name
' points at a data folder on this machine. See README.md.
Namespace ASNA.DataGate.Providers
    ''' <summary>
    ''' A database name and the data folder it points at, kept in one plain settings file, a line
    ''' "name=folder" each: the file DATAGATE_NAMES names, else ~/.datagate/names.txt.
    ''' </summary>
    Public Class DatabaseName
        Public Sub New(name As String)
            Throw New NotImplementedException()
        End Sub

        Public Property Name As String
        Public Property Server As String

        Public Shared Function GetNames(publicNames As Boolean) As String()
            Throw New NotImplementedException()
        End Function

        Public Sub Save()
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace

Namespace ASNA.VisualRPG.Runtime
    Public Enum VirtualTerminal
        Undefined = 0
    End Enum

    Public Enum OpenAccessDspF
        Undefined = 0
    End Enum

    ''' <summary>A connection to a database name: Open finds its data folder.</summary>
    Public Class Database
        Public Sub New(name As String, terminal As VirtualTerminal, openAccess As OpenAccessDspF)
            Throw New NotImplementedException()
        End Sub

        Public Sub Open()
            Throw New NotImplementedException()
        End Sub

        Public Sub Open(ByRef errorIndicator As Char)
            Throw New NotImplementedException()
        End Sub

        Public Sub Close()
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
