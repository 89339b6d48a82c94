' Stand-in for the RPG runtime's record files, which can't be had: each record format is kept in
' one XML file of the database's data folder, and each file object reads it in its own key order.
' See README.md.
Imports System.IO
Imports System.Threading
Imports System.Xml.Linq
Imports ASNA.DataGate.Client
Imports ASNA.DataGate.Common

Namespace ASNA.VisualRPG.Runtime
    Public Enum SeekOptions
        SeekGreaterThan = 48
    End Enum

    Public Enum RelOps
        GE = 47
    End Enum

    Public MustInherit Class RpgFile
        Protected found As Boolean
        Protected eof As Boolean
        Protected ReadOnly buffer As AdgDataSet

        Protected Sub New()
            buffer = allocateBuffer()
        End Sub

        Protected MustOverride Function allocateBuffer() As AdgDataSet
        Protected MustOverride Sub populateBuffer(formatName As String)
        Protected MustOverride Sub populateBufferWithFields(formatName As String, fieldNames() As String)
        Protected MustOverride Sub populateFields()

        ''' <summary>The record buffer: the detached row of the buffer's (first) format view.</summary>
        Protected ReadOnly Property View As DataRow
            Get
                Return buffer.Views(0).Row
            End Get
        End Property

        ''' <summary>Copies a record into the buffer by column name and hands it to the fields.</summary>
        Protected Sub Load(record As DataRow)
            For Each column As DataColumn In View.Table.Columns
                If record.Table.Columns.Contains(column.ColumnName) Then View(column.ColumnName) = record(column.ColumnName)
            Next
            populateFields()
        End Sub

        Protected Sub SetFound(value As Boolean)
            found = value
            Thread.SetData(Thread.GetNamedDataSlot("%notfound"), Not value)
        End Sub

        Protected Sub SetEof(value As Boolean)
            eof = value
            Thread.SetData(Thread.GetNamedDataSlot("%eof"), value)
        End Sub

        Public Overridable Sub ChainKey(formatName As String, key As AdgKeyTable, lockRecord As Boolean, Optional ByRef errorInd As Char = "0"c)
            Throw New NotSupportedException("ChainKey needs a database file")
        End Sub

        Public Overridable Sub ChainRRN(formatName As String, rrn As Integer, lockRecord As Boolean)
            Throw New NotSupportedException("ChainRRN needs a memory file")
        End Sub

        Public MustOverride Sub Write(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)

        Public Overridable Sub Update(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            Throw New NotSupportedException("Update needs a database file")
        End Sub

        Public ReadOnly Property IsFound As Boolean
            Get
                Return found
            End Get
        End Property

        Public ReadOnly Property IsEof As Boolean
            Get
                Return eof
            End Get
        End Property

        Public Overridable Sub Close()
        End Sub
    End Class

    ''' <summary>
    ''' A database file: the records of its format in the data folder, ordered by the key of its
    ''' own buffer's key schema. Position and current record belong to this file object.
    ''' </summary>
    Public MustInherit Class DBFile
        Inherits RpgFile

        Private ReadOnly path As String
        Private folder As String
        Private db As Database
        Private mode As AccessMode
        Private keyFields As String()
        Private current As DataRow
        ' Where the next sequential read starts: at the start until positioned; then after the
        ' record last read (or after its key, when it is gone), or at a sought key.
        Private afterRecord As DataRow
        Private afterKey As Object()
        Private seekKey As AdgKeyTable
        Private seekAfterEqual As Boolean
        Private positioned As Boolean

        ''' <summary>
        ''' Only path is kept. The member and the other arguments are ignored, so every member of a
        ''' file reads the same records, unlike DataGate, which opens the member it is given.
        ''' </summary>
        Public Sub New(name As String, path As String, member As String, recordLength As Integer, formatName As String, p6 As Boolean, p7 As Integer, p8 As String, p9 As String, p10 As String, p11 As Boolean, p12 As Boolean, errorHandler As Action)
            Me.path = path
        End Sub

        ''' <summary>
        ''' The access mode is stored, but no read, write, update or delete checks it. A file opened
        ''' for reading can still write here, unlike the runtime, which refuses an operation the
        ''' open mode doesn't allow.
        ''' </summary>
        Public Sub Open(db As Database, mode As AccessMode, p3 As Boolean, p4 As Boolean, cursors As ServerCursors)
            If Not db.IsOpen Then db.Open()
            Me.db = db
            folder = db.Folder
            Me.mode = mode
            Dim keySchema As Object = View.Table.ExtendedProperties("key")
            Dim keys As New DataSet()
            keys.ReadXmlSchema(New StringReader(CStr(keySchema)))
            keyFields = keys.Tables(0).Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()
            positioned = False
            current = Nothing
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return folder IsNot Nothing
            End Get
        End Property

        Public Overrides Sub Close()
            folder = Nothing
        End Sub

        Private ReadOnly Property Store As RecordStore
            Get
                If folder Is Nothing Then Throw New InvalidOperationException("File " & path & " is not open")
                ' The database's folder while it is open: reopened on another folder, its files follow.
                Dim library As String = path.Split("/"c)(0).ToUpperInvariant()
                ' Records live in an XML file named after the format, in a library subfolder of
                ' the data folder, unlike DataGate, which reads them from the database server.
                Return RecordStore.Get(IO.Path.Combine(If(db.Folder, folder), library, View.Table.TableName & ".xml"), View.Table)
            End Get
        End Property

        Private Function Compare(record As DataRow, other As Func(Of String, Object), fields As IEnumerable(Of String)) As Integer
            For Each field As String In fields
                Dim c As Integer = RecordStore.CompareValues(record(field), other(field))
                If c <> 0 Then Return If(RecordStore.IsDescending(View.Table.TableName, field), -c, c)
            Next
            Return 0
        End Function

        Private Function Ordered() As List(Of DataRow)
            Dim rows As List(Of DataRow) = Store.Rows()
            Return rows.OrderBy(Function(r) r, Comparer(Of DataRow).Create(Function(x, y) Compare(x, Function(f) y(f), keyFields))).ToList()
        End Function

        Private Shared Function Parts(key As AdgKeyTable) As IEnumerable(Of String)
            Dim names As IEnumerable(Of String) = key.Row.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)
            Return If(key.KeyPartCount > 0, names.Take(key.KeyPartCount), names)
        End Function

        Private Function CompareKey(record As DataRow, key As AdgKeyTable) As Integer
            Return Compare(record, Function(f) key.Row(f), Parts(key))
        End Function

        ''' <summary>Index of the next record to read in the given order.</summary>
        Private Function NextIndex(rows As List(Of DataRow)) As Integer
            If Not positioned Then Return 0
            If afterRecord IsNot Nothing Then
                Dim i As Integer = rows.IndexOf(afterRecord)
                If i >= 0 Then Return i + 1
                i = rows.FindIndex(Function(r) Compare(r, Function(f) afterKey(Array.IndexOf(keyFields, f)), keyFields) > 0)
                Return If(i < 0, rows.Count, i)
            End If
            Dim index As Integer = rows.FindIndex(Function(r) If(seekAfterEqual, CompareKey(r, seekKey) > 0, CompareKey(r, seekKey) >= 0))
            Return If(index < 0, rows.Count, index)
        End Function

        Private Sub MakeCurrent(record As DataRow)
            current = record
            afterRecord = record
            afterKey = keyFields.Select(Function(f) record(f)).ToArray()
            positioned = True
            Load(record)
        End Sub

        Public Sub Seek(formatName As String, key As AdgKeyTable, relation As Integer, Optional ByRef errorInd As Char = "0"c)
            seekKey = New KeyCopy(key)
            seekAfterEqual = (relation = SeekOptions.SeekGreaterThan)
            afterRecord = Nothing
            positioned = True
        End Sub

        Public Sub ReadSeq(formatName As String, p2 As Boolean, p3 As Boolean, Optional ByRef ind As Char = "0"c)
            Dim rows As List(Of DataRow) = Ordered()
            Dim i As Integer = NextIndex(rows)
            If i < 0 OrElse i >= rows.Count Then
                SetEof(True)
                Return
            End If
            SetEof(False)
            MakeCurrent(rows(i))
        End Sub

        Public Sub ReadEqualKey(formatName As String, key As AdgKeyTable, p3 As Boolean, p4 As Boolean)
            Dim rows As List(Of DataRow) = Ordered()
            Dim i As Integer = NextIndex(rows)
            If i < 0 OrElse i >= rows.Count OrElse CompareKey(rows(i), key) <> 0 Then
                SetEof(True)
                Return
            End If
            SetEof(False)
            MakeCurrent(rows(i))
        End Sub

        ''' <summary>
        ''' lockRecord is ignored and no record is locked, unlike DataGate, which locks a record
        ''' chained for update until it is updated or released.
        ''' </summary>
        Public Overrides Sub ChainKey(formatName As String, key As AdgKeyTable, lockRecord As Boolean, Optional ByRef errorInd As Char = "0"c)
            Dim record As DataRow = Ordered().FirstOrDefault(Function(r) CompareKey(r, key) = 0)
            SetFound(record IsNot Nothing)
            If record IsNot Nothing Then MakeCurrent(record)
        End Sub

        Public Overrides Sub Write(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            populateBuffer(formatName)
            If KeyTaken(Nothing) Then
                errorInd = "1"c
                Return
            End If
            Store.Add(View)
        End Sub

        Public Overrides Sub Update(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            If current Is Nothing OrElse current.RowState = DataRowState.Detached Then
                errorInd = "1"c
                Return
            End If
            populateBuffer(formatName)
            If KeyTaken(current) Then
                errorInd = "1"c
                Return
            End If
            Store.Replace(current, View)
        End Sub

        ''' <summary>Whether a record other than the given one already holds the key now in the buffer.</summary>
        Private Function KeyTaken(except As DataRow) As Boolean
            Return Store.Rows().Any(Function(r) r IsNot except AndAlso Compare(r, Function(f) View(f), keyFields) = 0)
        End Function

        ''' <summary>
        ''' Deletion removes the row at once and saves the whole XML file, with no record lock or
        ''' commitment control, unlike DataGate, which deletes through the server.
        ''' </summary>
        Public Sub DeleteCurrent(formatName As String, ByRef errorInd As Char)
            If current Is Nothing OrElse current.RowState = DataRowState.Detached Then
                errorInd = "1"c
                Return
            End If
            Store.Remove(current)
            current = Nothing
        End Sub

        Public Sub DeleteByKey(formatName As String, key As AdgKeyTable, ByRef errorInd As Char)
            Dim record As DataRow = Ordered().FirstOrDefault(Function(r) CompareKey(r, key) = 0)
            If record Is Nothing Then
                errorInd = "1"c
                Return
            End If
            Store.Remove(record)
        End Sub

        ''' <summary>A copy of a key's values and part count, so a later change to the key doesn't move the position.</summary>
        Private Class KeyCopy
            Inherits AdgKeyTable

            Public Sub New(key As AdgKeyTable)
                MyBase.New(key.Row.Table)
                Row.ItemArray = key.Row.ItemArray
                KeyPartCount = key.KeyPartCount
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' A memory file: Write appends a copy of the buffer to DataSet.Tables(0), ChainRRN reads the
    ''' n-th row written back. It needs no Open.
    ''' </summary>
    Public MustInherit Class MemoryFile
        Inherits RpgFile

        Public Sub New(name As String)
        End Sub

        Public Sub Open()
        End Sub

        Public ReadOnly Property DataSet As AdgDataSet
            Get
                Return buffer
            End Get
        End Property

        Public Overrides Sub Write(formatName As String, indicators As Char(), Optional ByRef errorInd As Char = "0"c)
            populateBuffer(formatName)
            buffer.Tables(0).Rows.Add(View.ItemArray)
        End Sub

        Public Overrides Sub ChainRRN(formatName As String, rrn As Integer, lockRecord As Boolean)
            Dim rows As DataRowCollection = buffer.Tables(0).Rows
            SetFound(rrn >= 1 AndAlso rrn <= rows.Count)
            If found Then Load(rows(rrn - 1))
        End Sub
    End Class

    ''' <summary>
    ''' The records of one format in one data file, shared by every file object over it; read again
    ''' when the file changed on disk, saved at once after each change.
    ''' </summary>
    Friend Class RecordStore
        Private Shared ReadOnly stores As New Dictionary(Of String, RecordStore)
        Private Shared descending As Dictionary(Of String, HashSet(Of String))

        Private ReadOnly file As String
        Private ReadOnly table As DataTable
        Private stamp As System.DateTime

        Private Sub New(file As String, format As DataTable)
            Me.file = file
            table = format.Clone()
        End Sub

        Public Shared Function [Get](file As String, format As DataTable) As RecordStore
            Dim store As RecordStore = Nothing
            If Not stores.TryGetValue(file, store) Then
                store = New RecordStore(file, format)
                stores(file) = store
            End If
            store.Refresh()
            Return store
        End Function

        Private Sub Refresh()
            Dim written As System.DateTime = If(IO.File.Exists(file), IO.File.GetLastWriteTimeUtc(file), System.DateTime.MinValue)
            If written = stamp Then Return
            stamp = written
            table.Rows.Clear()
            If Not IO.File.Exists(file) Then Return
            For Each element As XElement In XElement.Load(file).Elements()
                Dim row As DataRow = NewRow(table)
                For Each field As XElement In element.Elements()
                    Dim column As DataColumn = table.Columns(field.Name.LocalName)
                    If column Is Nothing Then Continue For
                    If column.DataType Is GetType(String) Then
                        row(column) = If(column.MaxLength > 0, field.Value.PadRight(column.MaxLength), field.Value)
                    Else
                        row(column) = Convert.ChangeType(field.Value, column.DataType, Globalization.CultureInfo.InvariantCulture)
                    End If
                Next
                table.Rows.Add(row)
            Next
        End Sub

        Private Sub Save()
            Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            Dim root As New XElement("Records")
            ' Each save rewrites every record of the format as text, so writers on other processes
            ' that changed the file since the last Refresh are overwritten.
            For Each row As DataRow In table.Rows
                root.Add(New XElement(table.TableName, table.Columns.Cast(Of DataColumn)().Select(
                    Function(c) New XElement(c.ColumnName, Convert.ToString(row(c), Globalization.CultureInfo.InvariantCulture)))))
            Next
            root.Save(file)
            stamp = IO.File.GetLastWriteTimeUtc(file)
        End Sub

        Public Function Rows() As List(Of DataRow)
            Return table.Rows.Cast(Of DataRow)().ToList()
        End Function

        Public Sub Add(values As DataRow)
            Dim row As DataRow = NewRow(table)
            CopyFields(values, row)
            table.Rows.Add(row)
            Save()
        End Sub

        Public Sub Replace(record As DataRow, values As DataRow)
            CopyFields(values, record)
            Save()
        End Sub

        Public Sub Remove(record As DataRow)
            table.Rows.Remove(record)
            Save()
        End Sub

        Private Shared Sub CopyFields(source As DataRow, target As DataRow)
            For Each column As DataColumn In target.Table.Columns
                If source.Table.Columns.Contains(column.ColumnName) Then target(column) = source(column.ColumnName)
            Next
        End Sub

        ''' <summary>A new row with every cell set: the column default, else blank, 0 or False.</summary>
        Friend Shared Function NewRow(table As DataTable) As DataRow
            Dim row As DataRow = table.NewRow()
            For Each column As DataColumn In table.Columns
                If row.IsNull(column) Then
                    If column.DataType Is GetType(String) Then
                        row(column) = ""
                    ElseIf column.DataType Is GetType(Boolean) Then
                        row(column) = False
                    ElseIf column.DataType.IsValueType Then
                        row(column) = Activator.CreateInstance(column.DataType)
                    End If
                End If
            Next
            Return row
        End Function

        ''' <summary>Character fields compare ordinally, blank-padded; numbers numerically.</summary>
        Public Shared Function CompareValues(a As Object, b As Object) As Integer
            If TypeOf a Is String OrElse TypeOf b Is String Then
                Dim x As String = Convert.ToString(a), y As String = Convert.ToString(b)
                Dim width As Integer = Math.Max(x.Length, y.Length)
                Return Math.Sign(String.CompareOrdinal(x.PadRight(width), y.PadRight(width)))
            End If
            Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
        End Function

        ''' <summary>Key fields the host keeps descending, from the file description Descending.txt.</summary>
        Public Shared Function IsDescending(format As String, field As String) As Boolean
            If descending Is Nothing Then
                descending = New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
                ' The descending key fields come from an embedded resource file, unlike DataGate,
                ' which takes key order from the file description on the server.
                Using reader As New StreamReader(GetType(RecordStore).Assembly.GetManifestResourceStream("Descending.txt"))
                    Do While reader.Peek() >= 0
                        Dim words As String() = reader.ReadLine().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                        If words.Length > 1 AndAlso Not words(0).StartsWith("#") Then descending(words(0)) = New HashSet(Of String)(words.Skip(1), StringComparer.OrdinalIgnoreCase)
                    Loop
                End Using
            End If
            Return descending.ContainsKey(format) AndAlso descending(format).Contains(field)
        End Function
    End Class
End Namespace
