Imports System.IO
Imports System.Reflection
Imports System.Xml.Linq
Imports BrinoRen

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temporary data folder behind the database name *Public/FERLI-WinServer, seeded with records
''' and read back, and a way to answer the message boxes a form shows.
''' </summary>
Public Class TestData
    Public ReadOnly Folder As String

    ''' <summary>Points the database name at a new empty folder and opens Globals.FerliDB on it.</summary>
    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "brinoren-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim names As String = Path.Combine(Folder, "names.txt")
        File.WriteAllText(names, "*Public/FERLI-WinServer=" & Folder & Environment.NewLine)
        Environment.SetEnvironmentVariable("DATAGATE_NAMES", names)
        Globals.xgblTimerTimi2 = 30 * (60 * 1000)
        Globals.FerliDB.Close()
        Globals.FerliDB.Open()
    End Sub

    ''' <summary>Writes records of one format; each record is "FIELD=value|FIELD=value".</summary>
    Public Sub Seed(format As String, ParamArray records As String())
        Dim dir As String = Path.Combine(Folder, "AMFIL")
        Directory.CreateDirectory(dir)
        Dim root As New XElement("Records")
        For Each rec As String In records
            Dim el As New XElement(format)
            For Each pair As String In rec.Split("|"c)
                Dim i As Integer = pair.IndexOf("="c)
                el.Add(New XElement(pair.Substring(0, i), pair.Substring(i + 1)))
            Next
            root.Add(el)
        Next
        root.Save(Path.Combine(dir, format & ".xml"))
    End Sub

    ''' <summary>The stored records of one format, each as field name to text.</summary>
    Public Function Records(format As String) As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        Dim file As String = Path.Combine(Folder, "AMFIL", format & ".xml")
        If Not IO.File.Exists(file) Then Return result
        For Each el As XElement In XElement.Load(file).Elements()
            result.Add(el.Elements().ToDictionary(Function(f) f.Name.LocalName, Function(f) f.Value))
        Next
        Return result
    End Function
End Class

''' <summary>Reaches a form's private controls and handlers, and answers its message boxes.</summary>
Public Module FormAccess
    ''' <summary>A private member (WithEvents control, menu item, field) of an object by name.</summary>
    Public Function Member(Of T)(owner As Object, name As String) As T
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim type As Type = owner.GetType()
        Do While type IsNot Nothing
            Dim p As PropertyInfo = type.GetProperty(name, flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return CType(p.GetValue(owner), T)
            Dim f As FieldInfo = type.GetField(name, flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return CType(f.GetValue(owner), T)
            type = type.BaseType
        Loop
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    ''' <summary>Calls a private method (a handler) of an object.</summary>
    Public Sub CallPrivate(owner As Object, name As String, ParamArray args As Object())
        owner.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(owner, args)
    End Sub

    ''' <summary>
    ''' Turns the mouse wheel down over a grid a notch at a time, as a user scrolls, until its
    ''' vertical scroll position stops moving (at most 100 notches).
    ''' </summary>
    Public Sub WheelToEnd(grid As DataGridView)
        For notch As Integer = 1 To 100
            Application.DoEvents()
            Dim before As Integer = grid.VerticalScrollingOffset
            CallPrivate(grid, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 5, 5, -120))
            If grid.VerticalScrollingOffset = before Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Runs an action; every message box it shows is answered with the given result. Returns the
    ''' texts shown, in order.
    ''' </summary>
    Public Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           shown.Add(CStr(text.GetValue(f)))
                                           f.DialogResult = answer
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return shown
    End Function
End Module
