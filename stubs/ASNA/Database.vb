' Stand-in for the DataGate server and its database names, which can't be had: a database name
' points at a data folder on this machine. See README.md.
Imports System.IO

Namespace ASNA.DataGate.Providers
    ''' <summary>
    ''' A database name and the data folder it points at, kept in one plain settings file, a line
    ''' "name=folder" each: the file DATAGATE_NAMES names, else ~/.datagate/names.txt.
    ''' </summary>
    Public Class DatabaseName
        Public Sub New(name As String)
            Me.Name = name
            Server = Lines().Where(Function(l) l.Key.Equals(name, StringComparison.OrdinalIgnoreCase)).Select(Function(l) l.Value).FirstOrDefault()
        End Sub

        Public Property Name As String
        Public Property Server As String

        Private Shared ReadOnly Property SettingsFile As String
            Get
                Dim file As String = Environment.GetEnvironmentVariable("DATAGATE_NAMES")
                If String.IsNullOrEmpty(file) Then file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".datagate", "names.txt")
                Return file
            End Get
        End Property

        Private Shared Function Lines() As List(Of KeyValuePair(Of String, String))
            Dim result As New List(Of KeyValuePair(Of String, String))
            If Not File.Exists(SettingsFile) Then Return result
            For Each line As String In File.ReadAllLines(SettingsFile)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 Then result.Add(New KeyValuePair(Of String, String)(line.Substring(0, i).Trim(), line.Substring(i + 1).Trim()))
            Next
            Return result
        End Function

        Public Shared Function GetNames(publicNames As Boolean) As String()
            Return Lines().Select(Function(l) l.Key).ToArray()
        End Function

        ''' <summary>Writes the name with its folder (replacing an earlier line) and creates the folder.</summary>
        Public Sub Save()
            Dim kept As IEnumerable(Of String) = Lines().Where(Function(l) Not l.Key.Equals(Name, StringComparison.OrdinalIgnoreCase)).Select(Function(l) l.Key & "=" & l.Value)
            Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile))
            File.WriteAllLines(SettingsFile, kept.Concat({Name & "=" & Server}))
            Directory.CreateDirectory(Server)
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
        Private ReadOnly name As String
        Friend Folder As String

        Public Sub New(name As String, terminal As VirtualTerminal, openAccess As OpenAccessDspF)
            Me.name = name
        End Sub

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return Folder IsNot Nothing
            End Get
        End Property

        ''' <summary>Opens when closed; throws when the name is unknown or its folder is missing.</summary>
        Public Sub Open()
            If IsOpen Then Return
            Dim err As Char = "0"c
            Open(err)
            If err = "1"c Then Throw New IOException("Database " & name & " can't be opened")
        End Sub

        ''' <summary>Opens; a failure sets errorIndicator to "1".</summary>
        Public Sub Open(ByRef errorIndicator As Char)
            Dim server As String = New ASNA.DataGate.Providers.DatabaseName(name).Server
            If server Is Nothing OrElse Not Directory.Exists(server) Then
                Folder = Nothing
                errorIndicator = "1"c
            Else
                Folder = server
                errorIndicator = "0"c
            End If
        End Sub

        Public Sub Close()
            Folder = Nothing
        End Sub
    End Class
End Namespace
