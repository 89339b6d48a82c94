' Six DBFile subclasses wrap record files, and four MemoryFile subclasses wrap in-memory tables
' for the Horfinna form; all of them use the same override pattern. allocateBuffer creates the
' typed dataset whose single record format every other override reads or writes. populateBuffer
' copies every program field into that record, and populateBufferWithFields copies only the named
' ones. populateFields copies the record back into the program fields. The Clear methods reset the
' fields, with keepKeys deciding which ones survive in the DBFile classes and clearAll deciding in
' the memory files. Each memory file holds a reference to its parent form, whose fields it moves,
' trimming strings on the way in and resizing them on the way out.
Imports ASNA.VisualRPG.Runtime
Imports ASNA.DataGate.Common
Imports ASNA.Data
Imports ASNA.VisualRPG.ReportWriter
Imports Microsoft.VisualBasic.ControlChars

Namespace BrinoRen
Partial Public Class Horfinna
    Inherits Form

#Region "Files"

    ''' <summary>
    ''' Binds the program's seven ATS fields to the AM0011P1 record format of the record file named
    ''' AM0011P; values move between those fields and buffer.AM0011P1Format in either direction
    ''' through the overrides below.
    ''' </summary>
    Public Class AM0011P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Typed dataset that every populate method dereferences, so allocateBuffer must have run
        ''' before any of them is called, or the With block hits a null reference.
        ''' </summary>
        Dim buffer As FileData.Horfinna_AM0011P
        ''' <summary>
        ''' KeyAM0011P1 and KezAM0011P1 share one key type but are separate objects; both are
        ''' replaced in allocateBuffer, so anything stored in them earlier is lost on each
        ''' reallocation.
        ''' </summary>
        Public KeyAM0011P1 As FileData.Horfinna_AM0011P.AM0011P1.Key
        Public KezAM0011P1 As FileData.Horfinna_AM0011P.AM0011P1.Key

        Public Sub New(_datasetname As String, _fileName As String, _access As Integer, _prefix As String, _blocking As Boolean, _batchSize As Integer, _restPassword As String, _restSchema As String, _restCollection As String, dLock As Boolean, tLock As Boolean, record_update_or_delete_action As Action)
            ' The record-file name "AM0011P" is fixed here and placed ahead of the caller's
            ' arguments, which pass to the base unchanged and in the same order.
            MyBase.New("AM0011P", _datasetname, _fileName, _access, _prefix, _blocking, _batchSize, _restPassword, _restSchema, _restCollection, dLock, tLock, record_update_or_delete_action)
        End Sub


        ''' <summary>
        ''' Creates the dataset and both key objects in one step, then returns the dataset typed as
        ''' AdgDataSet; it is the only place where buffer and the keys are assigned.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileData.Horfinna_AM0011P
            KeyAM0011P1 = New FileData.Horfinna_AM0011P.AM0011P1.Key()
            KezAM0011P1 = New FileData.Horfinna_AM0011P.AM0011P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Copies all seven fields into the record whatever tableName holds; tableName is never
        ''' read, because this class has only the one format.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.AM0011P1Format
                .ATSKEN = ATSKEN
                .ATSIMI = ATSIMI
                .ATSIST = ATSIST
                .ATSILY = ATSILY
                .ATSIBA = ATSIBA
                .ATSIBR = ATSIBR
                .ATSIFE = ATSIFE
            End With
        End Sub

        ''' <summary>
        ''' Copies only the fields whose names appear in fields, leaving every other column of the
        ''' record as it was. The name array is upper-cased in place, so the caller sees its own
        ''' array changed afterwards.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0011P1Format
                Dim i As Integer = 0
                ' The body runs before the test, so fields must hold at least one entry; an empty
                ' array fails on fields(0), and a null entry fails on ToUpper.
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                ' Array.IndexOf compares whole strings exactly, so "atsken" matches once
                ' upper-cased, but "ATSKEN " with a trailing space does not. Unknown names are
                ' ignored, and a repeated name just copies the same value again.
                If Array.IndexOf(fields, "ATSKEN") >= 0 Then
                    .ATSKEN = ATSKEN
                End If
                If Array.IndexOf(fields, "ATSIMI") >= 0 Then
                    .ATSIMI = ATSIMI
                End If
                If Array.IndexOf(fields, "ATSIST") >= 0 Then
                    .ATSIST = ATSIST
                End If
                If Array.IndexOf(fields, "ATSILY") >= 0 Then
                    .ATSILY = ATSILY
                End If
                If Array.IndexOf(fields, "ATSIBA") >= 0 Then
                    .ATSIBA = ATSIBA
                End If
                If Array.IndexOf(fields, "ATSIBR") >= 0 Then
                    .ATSIBR = ATSIBR
                End If
                If Array.IndexOf(fields, "ATSIFE") >= 0 Then
                    .ATSIFE = ATSIFE
                End If
            End With
        End Sub

        ''' <summary>
        ''' Reverse of populateBuffer: each field of the current record overwrites the matching
        ''' program field, all seven of them with no filtering.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0011P.AM0011P1 = buffer.AM0011P1Format
            ATSKEN = row.ATSKEN
            ATSIMI = row.ATSIMI
            ATSIST = row.ATSIST
            ATSILY = row.ATSILY
            ATSIBA = row.ATSIBA
            ATSIBR = row.ATSIBR
            ATSIFE = row.ATSIFE
        End Sub


        ''' <summary>
        ''' When keepKeys is False, the key fields ATSKEN and ATSIMI are zeroed as well. When keepKeys is
        ''' True they are kept and only the remaining fields are reset. clearAll has no effect in
        ''' this method.
        ''' </summary>
        Friend Sub ClearAM0011P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ATSKEN = 0
                ATSIMI = 0
            End If
            If clearAll Then
            End If
            ' These five are reset on every call whatever either flag says, so even
            ' ClearAM0011P1(True, False) wipes them.
            ATSIST = " "
            ATSILY = "                                        "
            ATSIBA = " "
            ATSIBR = 0
            ATSIFE = " "
        End Sub


    End Class
    ''' <summary>
    ''' Same pattern as AM0011P_f for file AM0014P, with two text fields; there is no numeric field,
    ''' so every reset writes a blank string.
    ''' </summary>
    Public Class AM0014P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Dereferenced by each populate method, so allocateBuffer must come first.
        ''' </summary>
        Dim buffer As FileData.Horfinna_AM0014P
        Public KeyAM0014P1 As FileData.Horfinna_AM0014P.AM0014P1.Key
        ''' <summary>
        ''' Rebuilt together with KeyAM0014P1 in allocateBuffer; keys set before a reallocation do
        ''' not carry over.
        ''' </summary>
        Public KezAM0014P1 As FileData.Horfinna_AM0014P.AM0014P1.Key

        Public Sub New(_datasetname As String, _fileName As String, _access As Integer, _prefix As String, _blocking As Boolean, _batchSize As Integer, _restPassword As String, _restSchema As String, _restCollection As String, dLock As Boolean, tLock As Boolean, record_update_or_delete_action As Action)
            MyBase.New("AM0014P", _datasetname, _fileName, _access, _prefix, _blocking, _batchSize, _restPassword, _restSchema, _restCollection, dLock, tLock, record_update_or_delete_action)
        End Sub


        ''' <summary>
        ''' The only place buffer and both key objects are created; the return value is the same
        ''' object stored in buffer.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileData.Horfinna_AM0014P
            KeyAM0014P1 = New FileData.Horfinna_AM0014P.AM0014P1.Key()
            KezAM0014P1 = New FileData.Horfinna_AM0014P.AM0014P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Writes both AREKST and ARSKYR into the record; tableName is not used.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.AM0014P1Format
                .AREKST = AREKST
                .ARSKYR = ARSKYR
            End With
        End Sub

        ''' <summary>
        ''' Upper-cases the caller's array in place and then copies only the listed fields. An empty
        ''' array fails on fields(0) before any comparison is made.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0014P1Format
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "AREKST") >= 0 Then
                    .AREKST = AREKST
                End If
                If Array.IndexOf(fields, "ARSKYR") >= 0 Then
                    .ARSKYR = ARSKYR
                End If
            End With
        End Sub

        ''' <summary>
        ''' Overwrites both program fields from the current record.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0014P.AM0014P1 = buffer.AM0014P1Format
            AREKST = row.AREKST
            ARSKYR = row.ARSKYR
        End Sub


        ''' <summary>
        ''' AREKST is reset only when keepKeys is False. ARSKYR is blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0014P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ' AREKST is text, so its reset writes a blank string, where the numeric keys in
                ' AM0011P_f are set to 0.
                AREKST = "  "
            End If
            If clearAll Then
            End If
            ARSKYR = "                                                  "
        End Sub


    End Class
    ''' <summary>
    ''' Same pattern for file AM0015P, carrying ATSIST and ATSITE between the program fields and
    ''' buffer.AM0015P1Format.
    ''' </summary>
    Public Class AM0015P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Must be assigned by allocateBuffer before the populate methods run, since each one reads
        ''' buffer.AM0015P1Format.
        ''' </summary>
        Dim buffer As FileData.Horfinna_AM0015P
        Public KeyAM0015P1 As FileData.Horfinna_AM0015P.AM0015P1.Key
        Public KezAM0015P1 As FileData.Horfinna_AM0015P.AM0015P1.Key

        Public Sub New(_datasetname As String, _fileName As String, _access As Integer, _prefix As String, _blocking As Boolean, _batchSize As Integer, _restPassword As String, _restSchema As String, _restCollection As String, dLock As Boolean, tLock As Boolean, record_update_or_delete_action As Action)
            ' The literal "AM0015P" is the first base argument; the remaining arguments are the
            ' caller's, passed unchanged.
            MyBase.New("AM0015P", _datasetname, _fileName, _access, _prefix, _blocking, _batchSize, _restPassword, _restSchema, _restCollection, dLock, tLock, record_update_or_delete_action)
        End Sub


        ''' <summary>
        ''' Creates the dataset and both key objects; calling it again replaces all three.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileData.Horfinna_AM0015P
            KeyAM0015P1 = New FileData.Horfinna_AM0015P.AM0015P1.Key()
            KezAM0015P1 = New FileData.Horfinna_AM0015P.AM0015P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Copies both fields unconditionally; tableName plays no part.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.AM0015P1Format
                .ATSIST = ATSIST
                .ATSITE = ATSITE
            End With
        End Sub

        ''' <summary>
        ''' Names are matched after upper-casing, so "atsite" selects ATSITE. The loop alters the
        ''' caller's array and needs at least one element.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0015P1Format
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "ATSIST") >= 0 Then
                    .ATSIST = ATSIST
                End If
                If Array.IndexOf(fields, "ATSITE") >= 0 Then
                    .ATSITE = ATSITE
                End If
            End With
        End Sub

        ''' <summary>
        ''' Loads ATSIST and ATSITE from the current record, replacing whatever the program held.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0015P.AM0015P1 = buffer.AM0015P1Format
            ATSIST = row.ATSIST
            ATSITE = row.ATSITE
        End Sub


        ''' <summary>
        ''' ATSIST is kept when keepKeys is True, whereas AM0011P_f clears its ATSIST on every call.
        ''' The same field name follows different reset rules in the two files.
        ''' </summary>
        Friend Sub ClearAM0015P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ATSIST = " "
            End If
            If clearAll Then
            End If
            ' Reset on every call; only ATSIST depends on keepKeys.
            ATSITE = "        "
        End Sub


    End Class
    Partial Public Class AM0016P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Copies the listed subset of the seven AL fields into buffer.AM0016P1Format. The
        ''' upper-casing loop changes the caller's array in place, and an empty array fails on
        ''' fields(0). A field left out of the list keeps its previous value in the record.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0016P1Format
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "ALKENN") >= 0 Then
                    .ALKENN = ALKENN
                End If
                If Array.IndexOf(fields, "ALTEXT") >= 0 Then
                    .ALTEXT = ALTEXT
                End If
                If Array.IndexOf(fields, "ALSTDD") >= 0 Then
                    .ALSTDD = ALSTDD
                End If
                If Array.IndexOf(fields, "ALSTMM") >= 0 Then
                    .ALSTMM = ALSTMM
                End If
                If Array.IndexOf(fields, "ALSTAA") >= 0 Then
                    .ALSTAA = ALSTAA
                End If
                If Array.IndexOf(fields, "ALSTTT") >= 0 Then
                    .ALSTTT = ALSTTT
                End If
                If Array.IndexOf(fields, "ALSTUS") >= 0 Then
                    .ALSTUS = ALSTUS
                End If
            End With
        End Sub

        ''' <summary>
        ''' Copies all seven fields from the current record back into the program fields, numeric
        ''' and text alike.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0016P.AM0016P1 = buffer.AM0016P1Format
            ALKENN = row.ALKENN
            ALTEXT = row.ALTEXT
            ALSTDD = row.ALSTDD
            ALSTMM = row.ALSTMM
            ALSTAA = row.ALSTAA
            ALSTTT = row.ALSTTT
            ALSTUS = row.ALSTUS
        End Sub


        ''' <summary>
        ''' When keepKeys is False, ALKENN and the four numeric fields ALSTAA, ALSTMM, ALSTDD and
        ''' ALSTTT are zeroed. ALTEXT and ALSTUS are blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0016P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ' For example, with keepKeys False the fields ALKENN, ALSTAA, ALSTMM, ALSTDD and
                ' ALSTTT all become 0. With keepKeys True they keep their values, and only the two
                ' text fields are blanked.
                ALKENN = 0
                ALSTAA = 0
                ALSTMM = 0
                ALSTDD = 0
                ALSTTT = 0
            End If
            If clearAll Then
            End If
            ALTEXT = "                              "
            ALSTUS = "                    "
        End Sub


    End Class
    ''' <summary>
    ''' Same pattern for file AM0018P with six fields, three of them reset only when keepKeys is
    ''' False.
    ''' </summary>
    Public Class AM0018P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Target of every populate method; allocateBuffer must have assigned it first.
        ''' </summary>
        Dim buffer As FileData.Horfinna_AM0018P
        Public KeyAM0018P1 As FileData.Horfinna_AM0018P.AM0018P1.Key
        ''' <summary>
        ''' Paired with KeyAM0018P1; both are rebuilt in allocateBuffer.
        ''' </summary>
        Public KezAM0018P1 As FileData.Horfinna_AM0018P.AM0018P1.Key

        Public Sub New(_datasetname As String, _fileName As String, _access As Integer, _prefix As String, _blocking As Boolean, _batchSize As Integer, _restPassword As String, _restSchema As String, _restCollection As String, dLock As Boolean, tLock As Boolean, record_update_or_delete_action As Action)
            MyBase.New("AM0018P", _datasetname, _fileName, _access, _prefix, _blocking, _batchSize, _restPassword, _restSchema, _restCollection, dLock, tLock, record_update_or_delete_action)
        End Sub


        ''' <summary>
        ''' Creates the dataset and both key objects and returns the dataset.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileData.Horfinna_AM0018P
            KeyAM0018P1 = New FileData.Horfinna_AM0018P.AM0018P1.Key()
            KezAM0018P1 = New FileData.Horfinna_AM0018P.AM0018P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Writes all six fields into the record; tableName is ignored.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.AM0018P1Format
                .AMARTAL = AMARTAL
                .AMDAGS = AMDAGS
                .AMTIMI = AMTIMI
                .AMDAGSC = AMDAGSC
                .AMFJOLDI = AMFJOLDI
                .AMSKRA = AMSKRA
            End With
        End Sub

        ''' <summary>
        ''' Upper-cases the names in the caller's array, then copies only those fields. An exact
        ''' element match is needed, so "AMDAGS" does not also select AMDAGSC.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0018P1Format
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "AMARTAL") >= 0 Then
                    .AMARTAL = AMARTAL
                End If
                If Array.IndexOf(fields, "AMDAGS") >= 0 Then
                    .AMDAGS = AMDAGS
                End If
                If Array.IndexOf(fields, "AMTIMI") >= 0 Then
                    .AMTIMI = AMTIMI
                End If
                If Array.IndexOf(fields, "AMDAGSC") >= 0 Then
                    .AMDAGSC = AMDAGSC
                End If
                If Array.IndexOf(fields, "AMFJOLDI") >= 0 Then
                    .AMFJOLDI = AMFJOLDI
                End If
                If Array.IndexOf(fields, "AMSKRA") >= 0 Then
                    .AMSKRA = AMSKRA
                End If
            End With
        End Sub

        ''' <summary>
        ''' Replaces all six program fields with the values of the current record.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0018P.AM0018P1 = buffer.AM0018P1Format
            AMARTAL = row.AMARTAL
            AMDAGS = row.AMDAGS
            AMTIMI = row.AMTIMI
            AMDAGSC = row.AMDAGSC
            AMFJOLDI = row.AMFJOLDI
            AMSKRA = row.AMSKRA
        End Sub


        ''' <summary>
        ''' AMARTAL, AMDAGS and AMTIMI survive when keepKeys is True. AMDAGSC, AMFJOLDI and AMSKRA are
        ''' reset on every call.
        ''' </summary>
        Friend Sub ClearAM0018P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ' With keepKeys True, a call leaves AMARTAL, AMDAGS and AMTIMI untouched, while
                ' AMDAGSC and AMSKRA become blank and AMFJOLDI becomes 0.
                AMARTAL = 0
                AMDAGS = 0
                AMTIMI = 0
            End If
            If clearAll Then
            End If
            AMDAGSC = "          "
            ' AMFJOLDI is numeric, yet unlike AMARTAL it is reset even when keepKeys is True.
            AMFJOLDI = 0
            AMSKRA = "          "
        End Sub


    End Class
    ''' <summary>
    ''' Same pattern for file AM0050P: one numeric field, ALKENN, and two text fields move between
    ''' the program and buffer.AM0050P1Format.
    ''' </summary>
    Public Class AM0050P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Read by every populate method, so allocateBuffer must run first.
        ''' </summary>
        Dim buffer As FileData.Horfinna_AM0050P
        Public KeyAM0050P1 As FileData.Horfinna_AM0050P.AM0050P1.Key
        Public KezAM0050P1 As FileData.Horfinna_AM0050P.AM0050P1.Key

        Public Sub New(_datasetname As String, _fileName As String, _access As Integer, _prefix As String, _blocking As Boolean, _batchSize As Integer, _restPassword As String, _restSchema As String, _restCollection As String, dLock As Boolean, tLock As Boolean, record_update_or_delete_action As Action)
            MyBase.New("AM0050P", _datasetname, _fileName, _access, _prefix, _blocking, _batchSize, _restPassword, _restSchema, _restCollection, dLock, tLock, record_update_or_delete_action)
        End Sub


        ''' <summary>
        ''' The only place the dataset and both key objects are created; a second call replaces all
        ''' three.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileData.Horfinna_AM0050P
            KeyAM0050P1 = New FileData.Horfinna_AM0050P.AM0050P1.Key()
            KezAM0050P1 = New FileData.Horfinna_AM0050P.AM0050P1.Key()
            Return buffer
        End Function

        ''' <summary>
        ''' Copies ALKENN, ALSNAF and ALBNAF without any filtering; tableName is unused.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.AM0050P1Format
                .ALKENN = ALKENN
                .ALSNAF = ALSNAF
                .ALBNAF = ALBNAF
            End With
        End Sub

        ''' <summary>
        ''' Copies only the listed fields after upper-casing the caller's array in place; at least
        ''' one name is required.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.AM0050P1Format
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "ALKENN") >= 0 Then
                    .ALKENN = ALKENN
                End If
                If Array.IndexOf(fields, "ALSNAF") >= 0 Then
                    .ALSNAF = ALSNAF
                End If
                If Array.IndexOf(fields, "ALBNAF") >= 0 Then
                    .ALBNAF = ALBNAF
                End If
            End With
        End Sub

        ''' <summary>
        ''' Loads the three fields from the current record back into the program.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As FileData.Horfinna_AM0050P.AM0050P1 = buffer.AM0050P1Format
            ALKENN = row.ALKENN
            ALSNAF = row.ALSNAF
            ALBNAF = row.ALBNAF
        End Sub


        ''' <summary>
        ''' Only ALKENN is kept when keepKeys is True. Both name fields are blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0050P1(keepKeys As Boolean,
                                clearAll As Boolean)

            If Not (keepKeys) Then
                If clearAll Then
                End If
                ' ALKENN is numeric, so its reset is 0, while the two name fields below get blank
                ' strings.
                ALKENN = 0
            End If
            If clearAll Then
            End If
            ALSNAF = "                               "
            ALBNAF = "                                                                                                                                                      "
        End Sub


    End Class
    ''' <summary>
    ''' Memory table MemFileH1 whose values live on the parent Horfinna form, not in this class;
    ''' every override reads or writes P's x fields through buffer.H1Format.
    ''' </summary>
    Private Class MemFileH1_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Dim buffer As MemoryData.Horfinna_MemFileH1
        ''' <summary>
        ''' The form whose fields are the source and target of every copy; it is set once in the
        ''' constructor and must not be null when any populate method runs.
        ''' </summary>
        Dim parent As Horfinna

        ''' <summary>
        ''' Only the table name "MemFileH1" goes to the base; the form is kept for the copy methods.
        ''' </summary>
        Public Sub New(_parent As Horfinna)
            MyBase.New("MemFileH1")
            parent = _parent
        End Sub

        ''' <summary>
        ''' Unlike the DBFile classes, no key objects are created; only the dataset is allocated.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryData.Horfinna_MemFileH1
            Return buffer
        End Function

        ''' <summary>
        ''' String fields are trimmed of trailing spaces before storage. A form value "AB" padded to
        ''' width 10 is stored as "AB". The numeric and Boolean fields xATAldur, xSimi, xAnnall and
        ''' xRRN1 are copied as they are. A null string on the form fails at TrimEnd.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.H1Format
                Dim P = parent
                .xATKENNStrik = P.xATKENNStrik.TrimEnd
                .xATKENN = P.xATKENN.TrimEnd
                .xATNAFN = P.xATNAFN.TrimEnd
                .xATHEIM = P.xATHEIM.TrimEnd
                .xATAldur = P.xATAldur
                .xSimi = P.xSimi
                .xAnnall = P.xAnnall
                .xATEINK = P.xATEINK.TrimEnd
                .xATFJSK = P.xATFJSK.TrimEnd
                .xRRN1 = P.xRRN1
            End With
        End Sub

        ''' <summary>
        ''' Same trimming as populateBuffer, applied only to the listed fields. Names are compared
        ''' after upper-casing, so they must use the all-caps forms such as "XATALDUR". The caller's
        ''' array is changed in place, and it must not be empty.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.H1Format
                Dim P = parent
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                ' Each check matches whole array elements, so "XATKENNSTRIK" and "XATKENN" select
                ' different fields even though one name begins with the other.
                If Array.IndexOf(fields, "XATKENNSTRIK") >= 0 Then
                    .xATKENNStrik = P.xATKENNStrik.TrimEnd
                End If
                If Array.IndexOf(fields, "XATKENN") >= 0 Then
                    .xATKENN = P.xATKENN.TrimEnd
                End If
                If Array.IndexOf(fields, "XATNAFN") >= 0 Then
                    .xATNAFN = P.xATNAFN.TrimEnd
                End If
                If Array.IndexOf(fields, "XATHEIM") >= 0 Then
                    .xATHEIM = P.xATHEIM.TrimEnd
                End If
                If Array.IndexOf(fields, "XATALDUR") >= 0 Then
                    .xATAldur = P.xATAldur
                End If
                If Array.IndexOf(fields, "XSIMI") >= 0 Then
                    .xSimi = P.xSimi
                End If
                If Array.IndexOf(fields, "XANNALL") >= 0 Then
                    .xAnnall = P.xAnnall
                End If
                If Array.IndexOf(fields, "XATEINK") >= 0 Then
                    .xATEINK = P.xATEINK.TrimEnd
                End If
                If Array.IndexOf(fields, "XATFJSK") >= 0 Then
                    .xATFJSK = P.xATFJSK.TrimEnd
                End If
                If Array.IndexOf(fields, "XRRN1") >= 0 Then
                    .xRRN1 = P.xRRN1
                End If
            End With
        End Sub

        ''' <summary>
        ''' Reverses the trimming: each string is adjusted to the width given here (11, 10, 31, 21,
        ''' 1, 10), so "AB" read back for xATKENN becomes a 10-character value again.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As MemoryData.Horfinna_MemFileH1.MemFile1Fmt = buffer.H1Format
            Dim P = parent
            P.xATKENNStrik = FixedString.AdjustRightLength(row.xATKENNStrik, 11)
            P.xATKENN = FixedString.AdjustRightLength(row.xATKENN, 10)
            P.xATNAFN = FixedString.AdjustRightLength(row.xATNAFN, 31)
            P.xATHEIM = FixedString.AdjustRightLength(row.xATHEIM, 21)
            P.xATAldur = row.xATAldur
            P.xSimi = row.xSimi
            P.xAnnall = row.xAnnall
            P.xATEINK = FixedString.AdjustRightLength(row.xATEINK, 1)
            P.xATFJSK = FixedString.AdjustRightLength(row.xATFJSK, 10)
            P.xRRN1 = row.xRRN1
        End Sub

        ''' <summary>
        ''' Only clearAll decides: when it is True every field is reset, and when it is False nothing
        ''' changes. keepKeys is not consulted. Booleans become False and numbers 0.
        ''' </summary>
        Friend Sub ClearMemFile1Fmt(keepKeys As Boolean, clearAll As Boolean)
            ' When clearAll is True, every string is set to a blank literal, xATAldur and xRRN1 to
            ' 0, and both Booleans to False.
            Dim P = parent
            If clearAll Then
                P.xATKENNStrik = "           "
                P.xATKENN = "          "
                P.xATNAFN = "                               "
                P.xATHEIM = "                     "
                P.xATAldur = 0
                P.xSimi = False
                P.xAnnall = False
                P.xATEINK = " "
                P.xATFJSK = "          "
                P.xRRN1 = 0
            End If
        End Sub


    End Class
    ''' <summary>
    ''' Memory table MemFileH2; it moves the parent form's y fields through buffer.H2Format and
    ''' holds no field values of its own.
    ''' </summary>
    Private Class MemFileH2_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Dim buffer As MemoryData.Horfinna_MemFileH2
        ''' <summary>
        ''' The form supplying and receiving the values; assigned only in the constructor.
        ''' </summary>
        Dim parent As Horfinna

        Public Sub New(_parent As Horfinna)
            MyBase.New("MemFileH2")
            parent = _parent
        End Sub

        ''' <summary>
        ''' Allocates the dataset only; there are no key objects.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryData.Horfinna_MemFileH2
            Return buffer
        End Function

        ''' <summary>
        ''' The five strings are stored without trailing spaces, and yRRN1 is copied unchanged. Any
        ''' of those form strings being null fails at TrimEnd.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.H2Format
                Dim P = parent
                .yATSIMI = P.yATSIMI.TrimEnd
                .yTEGUND = P.yTEGUND.TrimEnd
                .yATSILY = P.yATSILY.TrimEnd
                .yATSIBR = P.yATSIBR.TrimEnd
                .yATSIST = P.yATSIST.TrimEnd
                .yRRN1 = P.yRRN1
            End With
        End Sub

        ''' <summary>
        ''' Copies only the listed fields, trimmed the same way. Names must match "YATSIMI" and the
        ''' others after upper-casing, which alters the caller's array.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.H2Format
                Dim P = parent
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "YATSIMI") >= 0 Then
                    .yATSIMI = P.yATSIMI.TrimEnd
                End If
                If Array.IndexOf(fields, "YTEGUND") >= 0 Then
                    .yTEGUND = P.yTEGUND.TrimEnd
                End If
                If Array.IndexOf(fields, "YATSILY") >= 0 Then
                    .yATSILY = P.yATSILY.TrimEnd
                End If
                If Array.IndexOf(fields, "YATSIBR") >= 0 Then
                    .yATSIBR = P.yATSIBR.TrimEnd
                End If
                If Array.IndexOf(fields, "YATSIST") >= 0 Then
                    .yATSIST = P.yATSIST.TrimEnd
                End If
                If Array.IndexOf(fields, "YRRN1") >= 0 Then
                    .yRRN1 = P.yRRN1
                End If
            End With
        End Sub

        ''' <summary>
        ''' Strings come back at the widths 15, 8, 40, 8 and 1. For example, a stored "X" for
        ''' yTEGUND is returned to the form as an 8-character value.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As MemoryData.Horfinna_MemFileH2.MemFile2Fmt = buffer.H2Format
            Dim P = parent
            P.yATSIMI = FixedString.AdjustRightLength(row.yATSIMI, 15)
            P.yTEGUND = FixedString.AdjustRightLength(row.yTEGUND, 8)
            P.yATSILY = FixedString.AdjustRightLength(row.yATSILY, 40)
            P.yATSIBR = FixedString.AdjustRightLength(row.yATSIBR, 8)
            P.yATSIST = FixedString.AdjustRightLength(row.yATSIST, 1)
            P.yRRN1 = row.yRRN1
        End Sub

        ''' <summary>
        ''' Resets only when clearAll is True. keepKeys is not consulted.
        ''' </summary>
        Friend Sub ClearMemFile2Fmt(keepKeys As Boolean, clearAll As Boolean)
            ' Nothing happens unless clearAll is True, whatever keepKeys says; then all strings
            ' are blanked and yRRN1 is set to 0.
            Dim P = parent
            If clearAll Then
                P.yATSIMI = "               "
                P.yTEGUND = "        "
                P.yATSILY = "                                        "
                P.yATSIBR = "        "
                P.yATSIST = " "
                P.yRRN1 = 0
            End If
        End Sub


    End Class
    ''' <summary>
    ''' Memory table MemFileH3 carrying the form's xAM fields through buffer.H3Format.
    ''' </summary>
    Private Class MemFileH3_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Dim buffer As MemoryData.Horfinna_MemFileH3
        ''' <summary>
        ''' Set once by the constructor; every populate method reads or writes this form's fields.
        ''' </summary>
        Dim parent As Horfinna

        Public Sub New(_parent As Horfinna)
            MyBase.New("MemFileH3")
            parent = _parent
        End Sub

        ''' <summary>
        ''' Allocates only the dataset, with no keys.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryData.Horfinna_MemFileH3
            Return buffer
        End Function

        ''' <summary>
        ''' Trims trailing spaces from the three strings before storing them; xAMRRN1 is copied
        ''' unchanged.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.H3Format
                Dim P = parent
                .xAMTEXT = P.xAMTEXT.TrimEnd
                .xAMDAGS = P.xAMDAGS.TrimEnd
                .xAMSTUS = P.xAMSTUS.TrimEnd
                .xAMRRN1 = P.xAMRRN1
            End With
        End Sub

        ''' <summary>
        ''' Copies the listed subset with the same trimming. The caller's array is upper-cased in
        ''' place and needs at least one element.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.H3Format
                Dim P = parent
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "XAMTEXT") >= 0 Then
                    .xAMTEXT = P.xAMTEXT.TrimEnd
                End If
                If Array.IndexOf(fields, "XAMDAGS") >= 0 Then
                    .xAMDAGS = P.xAMDAGS.TrimEnd
                End If
                If Array.IndexOf(fields, "XAMSTUS") >= 0 Then
                    .xAMSTUS = P.xAMSTUS.TrimEnd
                End If
                If Array.IndexOf(fields, "XAMRRN1") >= 0 Then
                    .xAMRRN1 = P.xAMRRN1
                End If
            End With
        End Sub

        ''' <summary>
        ''' Restores the widths 50, 8 and 10 for the three strings, so trimmed values go back to
        ''' their fixed size on the form.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim row As MemoryData.Horfinna_MemFileH3.MemFile3Fmt = buffer.H3Format
            Dim P = parent
            P.xAMTEXT = FixedString.AdjustRightLength(row.xAMTEXT, 50)
            P.xAMDAGS = FixedString.AdjustRightLength(row.xAMDAGS, 8)
            P.xAMSTUS = FixedString.AdjustRightLength(row.xAMSTUS, 10)
            P.xAMRRN1 = row.xAMRRN1
        End Sub

        ''' <summary>
        ''' Resets only when clearAll is True.
        ''' </summary>
        Friend Sub ClearMemFile3Fmt(keepKeys As Boolean, clearAll As Boolean)
            ' Only clearAll matters; with it True the three strings are blanked and xAMRRN1 is set
            ' to 0.
            Dim P = parent
            If clearAll Then
                P.xAMTEXT = "                                                  "
                P.xAMDAGS = "        "
                P.xAMSTUS = "          "
                P.xAMRRN1 = 0
            End If
        End Sub


    End Class
    Partial Private Class MemFileLoggH_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        ''' <summary>
        ''' Dataset for MemFileLoggH; its xALFmtH format receives the form's xAL fields.
        ''' </summary>
        Dim buffer As MemoryData.Horfinna_MemFileLoggH
        ''' <summary>
        ''' Form whose xAL fields feed the buffer; assigned in the constructor.
        ''' </summary>
        Dim parent As Horfinna

        ''' <summary>
        ''' Passes the table name "MemFileLoggH" to the base and keeps the form for the copy
        ''' methods.
        ''' </summary>
        Public Sub New(_parent As Horfinna)
            MyBase.New("MemFileLoggH")
            parent = _parent
        End Sub

        ''' <summary>
        ''' Allocates the dataset only; no key objects are involved.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryData.Horfinna_MemFileLoggH
            Return buffer
        End Function

        ''' <summary>
        ''' Stores the four strings without trailing spaces and copies xALRRN1 unchanged; a null
        ''' string on the form fails at TrimEnd.
        ''' </summary>
        Protected Overrides Sub populateBuffer(tableName As String)
            With buffer.xALFmtH
                Dim P = parent
                .xALTEXT = P.xALTEXT.TrimEnd
                .xALDAGS = P.xALDAGS.TrimEnd
                .xALSTTT = P.xALSTTT.TrimEnd
                .xALSTUS = P.xALSTUS.TrimEnd
                .xALRRN1 = P.xALRRN1
            End With
        End Sub

        ''' <summary>
        ''' Copies only the listed xAL fields, trimmed as in populateBuffer. Upper-casing changes
        ''' the caller's array, and an empty array fails on fields(0).
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(tableName As String, fields() As String)
            With buffer.xALFmtH
                Dim P = parent
                Dim i As Integer = 0
                Do
                    fields(i) = fields(i).ToUpper
                    i += 1
                Loop While (i < fields.Length)
                If Array.IndexOf(fields, "XALTEXT") >= 0 Then
                    .xALTEXT = P.xALTEXT.TrimEnd
                End If
                If Array.IndexOf(fields, "XALDAGS") >= 0 Then
                    .xALDAGS = P.xALDAGS.TrimEnd
                End If
                If Array.IndexOf(fields, "XALSTTT") >= 0 Then
                    .xALSTTT = P.xALSTTT.TrimEnd
                End If
                If Array.IndexOf(fields, "XALSTUS") >= 0 Then
                    .xALSTUS = P.xALSTUS.TrimEnd
                End If
                If Array.IndexOf(fields, "XALRRN1") >= 0 Then
                    .xALRRN1 = P.xALRRN1
                End If
            End With
        End Sub


    End Class

#End Region

End Class
End Namespace
