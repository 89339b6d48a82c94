' Copies record values between typed buffers and program variables for the Utangards form through
' the ASNA Visual RPG runtime, for several database files and three in-memory files. Each file
' class creates its buffer in allocateBuffer. populateBuffer and populateBufferWithFields copy
' variables into that buffer, and populateFields copies buffer values back into the variables. The
' memory file classes read and write fields of the Utangards instance passed to their constructor,
' so that form's fields are the state they share with the rest of the program. The Clear methods
' reset variables to zeros and runs of spaces, and spare some of them when keepKeys is True.
Namespace BrinoRen
Partial Public Class Utangards
    Inherits System.Windows.Forms.Form

    Partial Public Class AM0006P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Blanks ARIFKO to two spaces only when keepKeys is False; ARFANG is blanked on every
        ''' call. The clearAll flag has no effect on the result, so ClearAM0006P1(True, True)
        ''' changes only ARFANG.
        ''' </summary>
        Friend Sub ClearAM0006P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ARIFKO = "  "
            End If
            If clearAll Then
            End If
            ARFANG = "                     "
        End Sub

    End Class

    ''' <summary>
    ''' Binds the file opened under the name AM0008P to the eight AM-prefixed variables through the
    ''' single record format AM0008P1Format of its buffer.
    ''' </summary>
    Public Class AM0008P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        ''' <summary>
        ''' Created by allocateBuffer and dereferenced by every populate method, so those methods
        ''' rely on allocateBuffer having run first.
        ''' </summary>
        Private buffer As FileBuffers.Utangards_AM0008P
        ''' <summary>
        ''' Replaced by new instances on each allocateBuffer call, so a reference taken before a
        ''' reallocation no longer points at the current key object.
        ''' </summary>
        Public KeyAM0008P1 As FileBuffers.Utangards_AM0008P.AM0008P1.Key
        Public KezAM0008P1 As FileBuffers.Utangards_AM0008P.AM0008P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            ' The literal "AM0008P" is passed ahead of the caller's arguments, which reach the
            ' base DBFile unchanged.
            MyBase.New("AM0008P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        ''' <summary>
        ''' Returning the buffer as an AdgDataSet hands the same object to the base class that the
        ''' populate methods later fill and read.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0008P
            KeyAM0008P1 = New FileBuffers.Utangards_AM0008P.AM0008P1.Key
            KezAM0008P1 = New FileBuffers.Utangards_AM0008P.AM0008P1.Key
            Return buffer
        End Function

        ''' <summary>
        ''' recordFormat is not consulted because this file has one format; all eight variables are
        ''' copied whatever name is passed.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim b = buffer.AM0008P1Format
            b.AMKENN = AMKENN
            b.AMAUTH = AMAUTH
            b.AMTEXT = AMTEXT
            b.AMSTDD = AMSTDD
            b.AMSTMM = AMSTMM
            b.AMSTAA = AMSTAA
            b.AMSTTT = AMSTTT
            b.AMSTUS = AMSTUS
        End Sub

        ''' <summary>
        ''' Copies only the variables whose names appear in fields and leaves every other buffer
        ''' value as it was before the call.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.AM0008P1Format
            Dim i As Integer = 0
            ' Upper-cases each requested name in place, so the caller's array comes back changed.
            ' The lookups below therefore match regardless of input case, e.g. "amtext" becomes
            ' "AMTEXT" and is copied.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Array.IndexOf needs an exact whole-string match, so a name such as "AMKENN " with a
            ' trailing space matches nothing and is skipped without error.
            If Array.IndexOf(fields, "AMKENN") >= 0 Then
                b.AMKENN = AMKENN
            End If
            If Array.IndexOf(fields, "AMAUTH") >= 0 Then
                b.AMAUTH = AMAUTH
            End If
            If Array.IndexOf(fields, "AMTEXT") >= 0 Then
                b.AMTEXT = AMTEXT
            End If
            If Array.IndexOf(fields, "AMSTDD") >= 0 Then
                b.AMSTDD = AMSTDD
            End If
            If Array.IndexOf(fields, "AMSTMM") >= 0 Then
                b.AMSTMM = AMSTMM
            End If
            If Array.IndexOf(fields, "AMSTAA") >= 0 Then
                b.AMSTAA = AMSTAA
            End If
            If Array.IndexOf(fields, "AMSTTT") >= 0 Then
                b.AMSTTT = AMSTTT
            End If
            If Array.IndexOf(fields, "AMSTUS") >= 0 Then
                b.AMSTUS = AMSTUS
            End If
        End Sub

        ''' <summary>
        ''' Reverse of populateBuffer: overwrites all eight variables from the buffer, including the
        ''' ones a partial populateBufferWithFields call left untouched.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.AM0008P1Format
            AMKENN = b.AMKENN
            AMAUTH = b.AMAUTH
            AMTEXT = b.AMTEXT
            AMSTDD = b.AMSTDD
            AMSTMM = b.AMSTMM
            AMSTAA = b.AMSTAA
            AMSTTT = b.AMSTTT
            AMSTUS = b.AMSTUS
        End Sub


        ''' <summary>
        ''' Resets the record's variables, with keepKeys deciding whether the five numeric variables
        ''' survive.
        ''' </summary>
        Friend Sub ClearAM0008P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Zeroed only when keepKeys is False. For example, ClearAM0008P1(True, False)
                ' keeps AMKENN and the four AMST numeric variables, but still blanks AMAUTH,
                ' AMTEXT and AMSTUS.
                AMKENN = 0
                AMSTAA = 0
                AMSTMM = 0
                AMSTDD = 0
                AMSTTT = 0
            End If
            If clearAll Then
            End If
            ' These string variables are reset to runs of spaces, not empty strings, on every
            ' call, whatever the flags.
            AMAUTH = " "
            AMTEXT = "                                                  "
            AMSTUS = "          "
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern as AM0008P_f for the file named AM0016P, with seven AL-prefixed variables in
    ''' format AM0016P1Format.
    ''' </summary>
    Public Class AM0016P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As FileBuffers.Utangards_AM0016P
        Public KeyAM0016P1 As FileBuffers.Utangards_AM0016P.AM0016P1.Key
        Public KezAM0016P1 As FileBuffers.Utangards_AM0016P.AM0016P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            ' Only the leading literal differs from the other file classes; the remaining
            ' arguments pass through as given.
            MyBase.New("AM0016P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0016P
            KeyAM0016P1 = New FileBuffers.Utangards_AM0016P.AM0016P1.Key
            KezAM0016P1 = New FileBuffers.Utangards_AM0016P.AM0016P1.Key
            Return buffer
        End Function

        ''' <summary>
        ''' Copies all seven variables into the single format, ignoring recordFormat.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim b = buffer.AM0016P1Format
            b.ALKENN = ALKENN
            b.ALTEXT = ALTEXT
            b.ALSTDD = ALSTDD
            b.ALSTMM = ALSTMM
            b.ALSTAA = ALSTAA
            b.ALSTTT = ALSTTT
            b.ALSTUS = ALSTUS
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.AM0016P1Format
            Dim i As Integer = 0
            ' Upper-cases the caller's array in place so names given in any case match the
            ' literals below.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Each variable is copied only if its exact name is listed; unlisted variables keep
            ' their previous buffer values.
            If Array.IndexOf(fields, "ALKENN") >= 0 Then
                b.ALKENN = ALKENN
            End If
            If Array.IndexOf(fields, "ALTEXT") >= 0 Then
                b.ALTEXT = ALTEXT
            End If
            If Array.IndexOf(fields, "ALSTDD") >= 0 Then
                b.ALSTDD = ALSTDD
            End If
            If Array.IndexOf(fields, "ALSTMM") >= 0 Then
                b.ALSTMM = ALSTMM
            End If
            If Array.IndexOf(fields, "ALSTAA") >= 0 Then
                b.ALSTAA = ALSTAA
            End If
            If Array.IndexOf(fields, "ALSTTT") >= 0 Then
                b.ALSTTT = ALSTTT
            End If
            If Array.IndexOf(fields, "ALSTUS") >= 0 Then
                b.ALSTUS = ALSTUS
            End If
        End Sub

        ''' <summary>
        ''' Overwrites all seven variables from the buffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.AM0016P1Format
            ALKENN = b.ALKENN
            ALTEXT = b.ALTEXT
            ALSTDD = b.ALSTDD
            ALSTMM = b.ALSTMM
            ALSTAA = b.ALSTAA
            ALSTTT = b.ALSTTT
            ALSTUS = b.ALSTUS
        End Sub


        ''' <summary>
        ''' The clearAll flag changes nothing here; only keepKeys decides whether the numeric
        ''' variables are zeroed.
        ''' </summary>
        Friend Sub ClearAM0016P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Skipped when keepKeys is True, so ClearAM0016P1(True, True) changes only ALTEXT
                ' and ALSTUS.
                ALKENN = 0
                ALSTAA = 0
                ALSTMM = 0
                ALSTDD = 0
                ALSTTT = 0
            End If
            If clearAll Then
            End If
            ' Reset to spaces on every call.
            ALTEXT = "                              "
            ALSTUS = "                    "
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern for the file named AM0011P, with seven AT-prefixed variables in format
    ''' AM0011P1Format.
    ''' </summary>
    Public Class AM0011P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As FileBuffers.Utangards_AM0011P
        Public KeyAM0011P1 As FileBuffers.Utangards_AM0011P.AM0011P1.Key
        Public KezAM0011P1 As FileBuffers.Utangards_AM0011P.AM0011P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            MyBase.New("AM0011P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        ''' <summary>
        ''' Allocates fresh key objects along with the buffer, as the other file classes do.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0011P
            KeyAM0011P1 = New FileBuffers.Utangards_AM0011P.AM0011P1.Key
            KezAM0011P1 = New FileBuffers.Utangards_AM0011P.AM0011P1.Key
            Return buffer
        End Function

        ''' <summary>
        ''' Copies every variable, ignoring recordFormat.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim b = buffer.AM0011P1Format
            b.ATSKEN = ATSKEN
            b.ATSIMI = ATSIMI
            b.ATSIST = ATSIST
            b.ATSILY = ATSILY
            b.ATSIBA = ATSIBA
            b.ATSIBR = ATSIBR
            b.ATSIFE = ATSIFE
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.AM0011P1Format
            Dim i As Integer = 0
            ' The caller's array is upper-cased in place before matching.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Matching is by exact name, so only listed variables are written to the buffer.
            If Array.IndexOf(fields, "ATSKEN") >= 0 Then
                b.ATSKEN = ATSKEN
            End If
            If Array.IndexOf(fields, "ATSIMI") >= 0 Then
                b.ATSIMI = ATSIMI
            End If
            If Array.IndexOf(fields, "ATSIST") >= 0 Then
                b.ATSIST = ATSIST
            End If
            If Array.IndexOf(fields, "ATSILY") >= 0 Then
                b.ATSILY = ATSILY
            End If
            If Array.IndexOf(fields, "ATSIBA") >= 0 Then
                b.ATSIBA = ATSIBA
            End If
            If Array.IndexOf(fields, "ATSIBR") >= 0 Then
                b.ATSIBR = ATSIBR
            End If
            If Array.IndexOf(fields, "ATSIFE") >= 0 Then
                b.ATSIFE = ATSIFE
            End If
        End Sub

        ''' <summary>
        ''' Overwrites all seven variables from the buffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.AM0011P1Format
            ATSKEN = b.ATSKEN
            ATSIMI = b.ATSIMI
            ATSIST = b.ATSIST
            ATSILY = b.ATSILY
            ATSIBA = b.ATSIBA
            ATSIBR = b.ATSIBR
            ATSIFE = b.ATSIFE
        End Sub


        ''' <summary>
        ''' Only ATSKEN and ATSIMI depend on keepKeys; everything else is reset on every call.
        ''' </summary>
        Friend Sub ClearAM0011P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Zeroed only when keepKeys is False.
                ATSKEN = 0
                ATSIMI = 0
            End If
            If clearAll Then
            End If
            ATSIST = " "
            ATSILY = "                                        "
            ATSIBA = " "
            ' ATSIBR is numeric and is zeroed on every call, even when keepKeys is True, unlike
            ' the two numeric variables above.
            ATSIBR = 0
            ATSIFE = " "
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern for the file named AM0015P with two variables. Its buffer exposes the format as
    ''' RecordFormat rather than a name built from the file.
    ''' </summary>
    Public Class AM0015P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As FileBuffers.Utangards_AM0015P
        Public KeyAM0015P1 As FileBuffers.Utangards_AM0015P.AM0015P1.Key
        Public KezAM0015P1 As FileBuffers.Utangards_AM0015P.AM0015P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            MyBase.New("AM0015P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0015P
            KeyAM0015P1 = New FileBuffers.Utangards_AM0015P.AM0015P1.Key
            KezAM0015P1 = New FileBuffers.Utangards_AM0015P.AM0015P1.Key
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(recordFormat As String)
            ' Copies both variables, ignoring recordFormat.
            Dim b = buffer.RecordFormat
            b.ATSIST = ATSIST
            b.ATSITE = ATSITE
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.RecordFormat
            Dim i As Integer = 0
            ' Upper-cases the caller's array in place so matching ignores input case.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Only listed names are copied; the other variable keeps its earlier buffer value.
            If Array.IndexOf(fields, "ATSIST") >= 0 Then
                b.ATSIST = ATSIST
            End If
            If Array.IndexOf(fields, "ATSITE") >= 0 Then
                b.ATSITE = ATSITE
            End If
        End Sub

        ''' <summary>
        ''' Overwrites both variables from the buffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.RecordFormat
            ATSIST = b.ATSIST
            ATSITE = b.ATSITE
        End Sub


        ''' <summary>
        ''' Here the variable spared by keepKeys is a string, blanked to one space rather than
        ''' zeroed.
        ''' </summary>
        Friend Sub ClearAM0015P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Reset only when keepKeys is False, so ClearAM0015P1(True, False) changes only
                ' ATSITE.
                ATSIST = " "
            End If
            If clearAll Then
            End If
            ' Reset to spaces on every call.
            ATSITE = "        "
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern for the file named AM0018P with six variables, using the RecordFormat property
    ''' of its buffer.
    ''' </summary>
    Public Class AM0018P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As FileBuffers.Utangards_AM0018P
        Public KeyAM0018P1 As FileBuffers.Utangards_AM0018P.AM0018P1.Key
        Public KezAM0018P1 As FileBuffers.Utangards_AM0018P.AM0018P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            MyBase.New("AM0018P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0018P
            KeyAM0018P1 = New FileBuffers.Utangards_AM0018P.AM0018P1.Key
            KezAM0018P1 = New FileBuffers.Utangards_AM0018P.AM0018P1.Key
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(recordFormat As String)
            ' Copies all six variables, ignoring recordFormat.
            Dim b = buffer.RecordFormat
            b.AMARTAL = AMARTAL
            b.AMDAGS = AMDAGS
            b.AMTIMI = AMTIMI
            b.AMDAGSC = AMDAGSC
            b.AMFJOLDI = AMFJOLDI
            b.AMSKRA = AMSKRA
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.RecordFormat
            Dim i As Integer = 0
            ' Upper-cases the caller's array in place; "amdagsc" therefore matches "AMDAGSC".
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Each IndexOf call searches the whole array, and a name matches only its exact
            ' literal, so "AMDAGS" and "AMDAGSC" are told apart.
            If Array.IndexOf(fields, "AMARTAL") >= 0 Then
                b.AMARTAL = AMARTAL
            End If
            If Array.IndexOf(fields, "AMDAGS") >= 0 Then
                b.AMDAGS = AMDAGS
            End If
            If Array.IndexOf(fields, "AMTIMI") >= 0 Then
                b.AMTIMI = AMTIMI
            End If
            If Array.IndexOf(fields, "AMDAGSC") >= 0 Then
                b.AMDAGSC = AMDAGSC
            End If
            If Array.IndexOf(fields, "AMFJOLDI") >= 0 Then
                b.AMFJOLDI = AMFJOLDI
            End If
            If Array.IndexOf(fields, "AMSKRA") >= 0 Then
                b.AMSKRA = AMSKRA
            End If
        End Sub

        ''' <summary>
        ''' Overwrites all six variables from the buffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.RecordFormat
            AMARTAL = b.AMARTAL
            AMDAGS = b.AMDAGS
            AMTIMI = b.AMTIMI
            AMDAGSC = b.AMDAGSC
            AMFJOLDI = b.AMFJOLDI
            AMSKRA = b.AMSKRA
        End Sub


        ''' <summary>
        ''' Three numeric variables depend on keepKeys; the other three are reset on every call.
        ''' </summary>
        Friend Sub ClearAM0018P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Zeroed only when keepKeys is False.
                AMARTAL = 0
                AMDAGS = 0
                AMTIMI = 0
            End If
            If clearAll Then
            End If
            AMDAGSC = "          "
            ' AMFJOLDI is numeric but is zeroed even when keepKeys is True.
            AMFJOLDI = 0
            AMSKRA = "          "
        End Sub

    End Class

    ''' <summary>
    ''' Same pattern for the file named AM0050P with three variables, using the RecordFormat
    ''' property of its buffer.
    ''' </summary>
    Public Class AM0050P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As FileBuffers.Utangards_AM0050P
        Public KeyAM0050P1 As FileBuffers.Utangards_AM0050P.AM0050P1.Key
        Public KezAM0050P1 As FileBuffers.Utangards_AM0050P.AM0050P1.Key

        Public Sub New( _
                      FileName As String,
                      alias_name As String,
                      opt_buffersMin As Integer,
                      model_Renamed As String,
                      isIBM_i As Boolean,
                      defaultCommitLevel As Integer,
                      killer As String,
                      cmd As String,
                      dataAccess As String,
                      closeOnNlr As Boolean,
                      generateErrors As Boolean,
                      parent As System.Action)


            MyBase.New("AM0050P", FileName, alias_name, opt_buffersMin, model_Renamed, isIBM_i, defaultCommitLevel, killer, cmd, dataAccess, closeOnNlr, generateErrors, parent)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New FileBuffers.Utangards_AM0050P
            KeyAM0050P1 = New FileBuffers.Utangards_AM0050P.AM0050P1.Key
            KezAM0050P1 = New FileBuffers.Utangards_AM0050P.AM0050P1.Key
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(recordFormat As String)
            ' Copies all three variables, ignoring recordFormat.
            Dim b = buffer.RecordFormat
            b.ALKENN = ALKENN
            b.ALSNAF = ALSNAF
            b.ALBNAF = ALBNAF
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim b = buffer.RecordFormat
            Dim i As Integer = 0
            ' The caller's array is upper-cased in place before matching.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Only exactly named variables are copied into the buffer.
            If Array.IndexOf(fields, "ALKENN") >= 0 Then
                b.ALKENN = ALKENN
            End If
            If Array.IndexOf(fields, "ALSNAF") >= 0 Then
                b.ALSNAF = ALSNAF
            End If
            If Array.IndexOf(fields, "ALBNAF") >= 0 Then
                b.ALBNAF = ALBNAF
            End If
        End Sub

        ''' <summary>
        ''' Overwrites all three variables from the buffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim b = buffer.RecordFormat
            ALKENN = b.ALKENN
            ALSNAF = b.ALSNAF
            ALBNAF = b.ALBNAF
        End Sub


        ''' <summary>
        ''' Only ALKENN is spared when keepKeys is True; both string variables are always blanked.
        ''' </summary>
        Friend Sub ClearAM0050P1(keepKeys As Boolean, clearAll As Boolean)
            If Not keepKeys Then
                If clearAll Then
                End If
                ' Zeroed only when keepKeys is False.
                ALKENN = 0
            End If
            If clearAll Then
            End If
            ALSNAF = "                               "
            ALBNAF = "                                                                                                                                                      "
        End Sub

    End Class

    ''' <summary>
    ''' In-memory file whose record variables live on the parent Utangards form rather than on this
    ''' class, so changes made by the form and by this class are seen by each other.
    ''' </summary>
    Private Class MemFileU1_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Private buffer As MemoryFileBuffers.Utangards_MemFileU1
        ''' <summary>
        ''' Set once in the constructor. Every populate and clear method reads or writes through
        ''' this reference, so it must not be Nothing when they run.
        ''' </summary>
        Private parent As Utangards

        ''' <summary>
        ''' Registers the memory file under the name MemFileU1 and keeps the form whose fields it
        ''' reads and writes.
        ''' </summary>
        Public Sub New(parent As Utangards)
            MyBase.New("MemFileU1")
            Me.parent = parent
        End Sub

        ''' <summary>
        ''' Unlike the database classes, no key objects are allocated; only the buffer is created
        ''' and returned.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileBuffers.Utangards_MemFileU1
            Return buffer
        End Function

        ''' <summary>
        ''' String fields lose their trailing spaces on the way into the buffer, e.g. an xATPONR of
        ''' "7  " is stored as "7". Numeric and Boolean fields are copied unchanged.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim rec = buffer.MemFile1Rec
            Dim f = parent
            rec.xATKENNstrik = f.xATKENNstrik.TrimEnd()
            rec.xATKENN = f.xATKENN.TrimEnd()
            rec.xATNAFN = f.xATNAFN.TrimEnd()
            rec.xATSKSV = f.xATSKSV.TrimEnd()
            rec.xATHEIM = f.xATHEIM.TrimEnd()
            rec.xATPONR = f.xATPONR.TrimEnd()
            rec.xATAldur = f.xATAldur
            rec.xATPOFA = f.xATPOFA.TrimEnd()
            rec.xSimi = f.xSimi
            rec.xAnnall = f.xAnnall
            rec.xRRN1 = f.xRRN1
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim rec = buffer.MemFile1Rec
            Dim f = parent
            Dim i As Integer = 0
            ' Upper-cases the caller's array in place, so names given in mixed case, such as
            ' "xATAldur", match the upper-case literals below.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Each field is written only if its exact upper-case name is listed; string fields are
            ' trimmed as in populateBuffer.
            If Array.IndexOf(fields, "XATKENNSTRIK") >= 0 Then
                rec.xATKENNstrik = f.xATKENNstrik.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATKENN") >= 0 Then
                rec.xATKENN = f.xATKENN.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATNAFN") >= 0 Then
                rec.xATNAFN = f.xATNAFN.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATSKSV") >= 0 Then
                rec.xATSKSV = f.xATSKSV.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATHEIM") >= 0 Then
                rec.xATHEIM = f.xATHEIM.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATPONR") >= 0 Then
                rec.xATPONR = f.xATPONR.TrimEnd()
            End If
            If Array.IndexOf(fields, "XATALDUR") >= 0 Then
                rec.xATAldur = f.xATAldur
            End If
            If Array.IndexOf(fields, "XATPOFA") >= 0 Then
                rec.xATPOFA = f.xATPOFA.TrimEnd()
            End If
            If Array.IndexOf(fields, "XSIMI") >= 0 Then
                rec.xSimi = f.xSimi
            End If
            If Array.IndexOf(fields, "XANNALL") >= 0 Then
                rec.xAnnall = f.xAnnall
            End If
            If Array.IndexOf(fields, "XRRN1") >= 0 Then
                rec.xRRN1 = f.xRRN1
            End If
        End Sub

        ''' <summary>
        ''' Reverses the trimming done on the way in: each string is fitted back to a fixed width
        ''' before it is stored on the form, e.g. xATKENN to 10 and xATNAFN to 31, so a stored "7"
        ''' returns to xATPONR at width 3.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim rec = buffer.MemFile1Rec
            Dim f = parent
            f.xATKENNstrik = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATKENNstrik, 11)
            f.xATKENN = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATKENN, 10)
            f.xATNAFN = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATNAFN, 31)
            f.xATSKSV = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATSKSV, 4)
            f.xATHEIM = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATHEIM, 21)
            f.xATPONR = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATPONR, 3)
            ' Numeric and Boolean values need no width adjustment and are copied directly.
            f.xATAldur = rec.xATAldur
            f.xATPOFA = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.xATPOFA, 21)
            f.xSimi = rec.xSimi
            f.xAnnall = rec.xAnnall
            f.xRRN1 = rec.xRRN1
        End Sub


        ''' <summary>
        ''' keepKeys is not consulted. The method changes nothing unless clearAll is True, and then
        ''' it resets every field on the form, strings to spaces, numbers to zero and flags to
        ''' False.
        ''' </summary>
        Friend Sub ClearMemFile1Fmt(keepKeys As Boolean, clearAll As Boolean)
            Dim p = parent
            If clearAll Then
                p.xATKENNstrik = "           "
                p.xATKENN = "          "
                p.xATNAFN = "                               "
                p.xATSKSV = "    "
                p.xATHEIM = "                     "
                p.xATPONR = "   "
                p.xATAldur = 0
                p.xATPOFA = "                     "
                p.xSimi = False
                p.xAnnall = False
                p.xRRN1 = 0
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Second in-memory file with the same design as MemFileU1_f, reading and writing y-prefixed
    ''' fields of the parent form.
    ''' </summary>
    Private Class MemFileU2_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        Private buffer As MemoryFileBuffers.Utangards_MemFileU2
        ''' <summary>
        ''' Shared reference to the form whose fields this file reads and writes.
        ''' </summary>
        Private parent As Utangards

        Public Sub New(parent As Utangards)
            MyBase.New("MemFileU2")
            Me.parent = parent
        End Sub

        ''' <summary>
        ''' Creates only the buffer; no key objects belong to this file.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileBuffers.Utangards_MemFileU2
            Return buffer
        End Function

        ''' <summary>
        ''' Trims trailing spaces from the five string fields and copies yRRN1 unchanged.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim rec = buffer.MemFile2Rec
            Dim f = parent
            rec.yATSIMI = f.yATSIMI.TrimEnd()
            rec.yTEGUND = f.yTEGUND.TrimEnd()
            rec.yATSILY = f.yATSILY.TrimEnd()
            rec.yATSIBR = f.yATSIBR.TrimEnd()
            rec.yATSIST = f.yATSIST.TrimEnd()
            rec.yRRN1 = f.yRRN1
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim rec = buffer.MemFile2Rec
            Dim f = parent
            Dim i As Integer = 0
            ' The caller's array is upper-cased in place, so "yAtSiSt" matches "YATSIST".
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Only exactly named fields are copied; the rest keep their earlier buffer values.
            If Array.IndexOf(fields, "YATSIMI") >= 0 Then
                rec.yATSIMI = f.yATSIMI.TrimEnd()
            End If
            If Array.IndexOf(fields, "YTEGUND") >= 0 Then
                rec.yTEGUND = f.yTEGUND.TrimEnd()
            End If
            If Array.IndexOf(fields, "YATSILY") >= 0 Then
                rec.yATSILY = f.yATSILY.TrimEnd()
            End If
            If Array.IndexOf(fields, "YATSIBR") >= 0 Then
                rec.yATSIBR = f.yATSIBR.TrimEnd()
            End If
            If Array.IndexOf(fields, "YATSIST") >= 0 Then
                rec.yATSIST = f.yATSIST.TrimEnd()
            End If
            If Array.IndexOf(fields, "YRRN1") >= 0 Then
                rec.yRRN1 = f.yRRN1
            End If
        End Sub

        ''' <summary>
        ''' Widths restored here are 15, 8, 40, 8 and 1 for the five string fields in order, so a
        ''' stored "" for yATSIST returns as a single-character value.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim rec = buffer.MemFile2Rec
            Dim f = parent
            f.yATSIMI = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.yATSIMI, 15)
            f.yTEGUND = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.yTEGUND, 8)
            f.yATSILY = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.yATSILY, 40)
            f.yATSIBR = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.yATSIBR, 8)
            f.yATSIST = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(rec.yATSIST, 1)
            f.yRRN1 = rec.yRRN1
        End Sub


        ''' <summary>
        ''' Ignores keepKeys and resets the six form fields only when clearAll is True.
        ''' </summary>
        Friend Sub ClearMemFile2Fmt(keepKeys As Boolean, clearAll As Boolean)
            Dim p = parent
            If clearAll Then
                p.yATSIMI = "               "
                p.yTEGUND = "        "
                p.yATSILY = "                                        "
                p.yATSIBR = "        "
                p.yATSIST = " "
                p.yRRN1 = 0
            End If
        End Sub

    End Class

    Partial Private Class MemFileU3_f
        Inherits ASNA.VisualRPG.Runtime.MemoryFile

        ''' <summary>
        ''' Buffer for the third in-memory file, created in allocateBuffer and written through
        ''' MemFile3Rec.
        ''' </summary>
        Private buffer As MemoryFileBuffers.Utangards_MemFileU3
        ''' <summary>
        ''' Shared reference to the form that holds the xAM-prefixed fields copied below.
        ''' </summary>
        Private parent As Utangards

        ''' <summary>
        ''' Registers the memory file under the name MemFileU3 and keeps the form reference for the
        ''' populate methods.
        ''' </summary>
        Public Sub New(parent As Utangards)
            MyBase.New("MemFileU3")
            Me.parent = parent
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileBuffers.Utangards_MemFileU3
            Return buffer
        End Function

        ''' <summary>
        ''' Trims trailing spaces from the three string fields and copies the numeric xAMRRN1
        ''' unchanged.
        ''' </summary>
        Protected Overrides Sub populateBuffer(recordFormat As String)
            Dim rec = buffer.MemFile3Rec
            Dim f = parent
            rec.xAMTEXT = f.xAMTEXT.TrimEnd()
            rec.xAMDAGS = f.xAMDAGS.TrimEnd()
            rec.xAMSTUS = f.xAMSTUS.TrimEnd()
            rec.xAMRRN1 = f.xAMRRN1
        End Sub

        Protected Overrides Sub populateBufferWithFields(recordFormat As String, fields As String())
            Dim rec = buffer.MemFile3Rec
            Dim f = parent
            Dim i As Integer = 0
            ' Upper-cases the caller's array in place before matching.
            Do
                fields(i) = fields(i).ToUpper()
                i += 1
            Loop While i < fields.Length
            ' Copies only the fields whose exact upper-case names appear in the list.
            If Array.IndexOf(fields, "XAMTEXT") >= 0 Then
                rec.xAMTEXT = f.xAMTEXT.TrimEnd()
            End If
            If Array.IndexOf(fields, "XAMDAGS") >= 0 Then
                rec.xAMDAGS = f.xAMDAGS.TrimEnd()
            End If
            If Array.IndexOf(fields, "XAMSTUS") >= 0 Then
                rec.xAMSTUS = f.xAMSTUS.TrimEnd()
            End If
            If Array.IndexOf(fields, "XAMRRN1") >= 0 Then
                rec.xAMRRN1 = f.xAMRRN1
            End If
        End Sub

    End Class

End Class
End Namespace
