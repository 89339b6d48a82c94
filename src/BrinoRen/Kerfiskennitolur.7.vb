' Moves record data between typed DataGate buffers and field members for the database files used
' by the Kerfiskennitolur form, with one nested DBFile subclass per file. Where shown,
' AllocateBuffer creates the typed buffer and two key objects. populateBuffer copies every field
' member into the buffer's single record format, and populateBufferWithFields copies only the
' named ones. populateFields copies the record back into the members. The Clear methods reset
' members to spaces or zeros and spare the members guarded by keepKeys when it is True.
Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

    Partial Public Class AM0542L_f
        Inherits ASNA.VisualRPG.Runtime.DBFile



        ''' <summary>
        ''' Writes every field member into the AM0540P1Format record of buffer, one independent
        ''' assignment per column, without checking which values changed; populateBufferWithFields
        ''' is the selective form of this step and populateFields runs the other way.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            With buffer.AM0540P1Format
                .ATEIN2 = ATEIN2
                .ATFDAgs = ATFDAgs
                .ATKTALA = ATKTALA
                .ATKERFI = ATKERFI
                .ATFYRRK = ATFYRRK
                .ATSvsk = ATSvsk
                .ATSvpo = ATSvpo
                .ATPONR = ATPONR
                .ATHEIM = ATHEIM
                .ATNAFN = ATNAFN
                .ATEINK = ATEINK
                .ATPOSTF = ATPOSTF
                .ATKBEID = ATKBEID
                .ATBREY = ATBREY
                .ATTOMT2 = ATTOMT2
                .ATDANY = ATDANY
                .ATRFAN = ATRFAN
                .ATKYN = ATKYN
                .ATRANA = ATRANA
            End With

        End Sub

        ''' <summary>
        ''' Writes only the columns whose names appear in myFields and leaves every other column of
        ''' the buffer as it already was. Names that match no column are ignored, and a repeated
        ''' name just repeats the same assignment.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            ' Upper-cases each name in place, so the caller's own array comes back changed and the
            ' matching below is case-insensitive. The loop tests its condition after the body, so
            ' it reads myFields(0) before looking at Length and needs at least one entry; a
            ' Nothing entry would fail on ToUpper.
            Dim x As Int32 = 0
            Do
                myFields(x) = myFields(x).ToUpper
                x += 1
            Loop While x < myFields.Length
            With buffer.AM0540P1Format
                ' Each test is a linear Array.IndexOf search, so nineteen columns against n names
                ' cost about 19·n string comparisons. For example, {"atnafn", "ATPONR"} becomes
                ' {"ATNAFN", "ATPONR"} and sets only .ATNAFN and .ATPONR.
                If Array.IndexOf(myFields, "ATEIN2") >= 0 Then .ATEIN2 = ATEIN2
                ' The search text must be all capitals, such as ATFDAGS, because the names were
                ' upper-cased above; the mixed case of the member names around the assignment does
                ' not matter, since Visual Basic identifiers ignore case.
                If Array.IndexOf(myFields, "ATFDAGS") >= 0 Then .ATFDAGs = ATFDAgs
                If Array.IndexOf(myFields, "ATKTALA") >= 0 Then .ATKTALA = ATKTALA
                If Array.IndexOf(myFields, "ATKERFI") >= 0 Then .ATKERFI = ATKERFI
                If Array.IndexOf(myFields, "ATFYRRK") >= 0 Then .ATFYRRK = ATFYRRK
                If Array.IndexOf(myFields, "ATSVSK") >= 0 Then .ATSvsk = ATSvsk
                If Array.IndexOf(myFields, "ATSVPO") >= 0 Then .ATSvpo = ATSvpo
                If Array.IndexOf(myFields, "ATPONR") >= 0 Then .ATPONR = ATPONR
                If Array.IndexOf(myFields, "ATHEIM") >= 0 Then .ATHEIM = ATHEIM
                If Array.IndexOf(myFields, "ATNAFN") >= 0 Then .ATNAFN = ATNAFN
                If Array.IndexOf(myFields, "ATEINK") >= 0 Then .ATEINK = ATEINK
                If Array.IndexOf(myFields, "ATPOSTF") >= 0 Then .ATPOSTF = ATPOSTF
                If Array.IndexOf(myFields, "ATKBEID") >= 0 Then .ATKBEID = ATKBEID
                If Array.IndexOf(myFields, "ATBREY") >= 0 Then .ATBREY = ATBREY
                If Array.IndexOf(myFields, "ATTOMT2") >= 0 Then .ATTOMT2 = ATTOMT2
                If Array.IndexOf(myFields, "ATDANY") >= 0 Then .ATDANY = ATDANY
                If Array.IndexOf(myFields, "ATRFAN") >= 0 Then .ATRFAN = ATRFAN
                If Array.IndexOf(myFields, "ATKYN") >= 0 Then .ATKYN = ATKYN
                If Array.IndexOf(myFields, "ATRANA") >= 0 Then .ATRANA = ATRANA
            End With

        End Sub

        ''' <summary>
        ''' Copies every column of the current AM0540P1Format record into the matching field member,
        ''' overwriting whatever the members held, so the buffer's contents become readable through
        ''' the members.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0540P1Format
                ATEIN2 = .ATEIN2
                ' ATFDAGs on the left and ATFDAgs on the right refer to the same member, because
                ' Visual Basic does not distinguish identifiers by case.
                ATFDAGs = .ATFDAgs
                ATKTALA = .ATKTALA
                ATKERFI = .ATKERFI
                ATFYRRK = .ATFYRRK
                ATSvsk = .ATSvsk
                ATSvpo = .ATSvpo
                ATPONR = .ATPONR
                ATHEIM = .ATHEIM
                ATNAFN = .ATNAFN
                ATEINK = .ATEINK
                ATPOSTF = .ATPOSTF
                ATKBEID = .ATKBEID
                ATBREY = .ATBREY
                ATTOMT2 = .ATTOMT2
                ATDANY = .ATDANY
                ATRFAN = .ATRFAN
                ATKYN = .ATKYN
                ATRANA = .ATRANA
            End With

        End Sub

        ''' <summary>
        ''' Resets the record to defaults. Only ATKTALA depends on keepKeys: it is blanked when
        ''' keepKeys is False and kept when it is True. clearAll changes nothing in this method.
        ''' </summary>
        Friend Sub ClearAM0540P1(keepKeys As Boolean, clearAll As Boolean)

            ' With keepKeys False, ATKTALA becomes a run of spaces; with keepKeys True it keeps
            ' its value, so a caller can reset every other column of the record while holding on
            ' to ATKTALA.
            If Not keepKeys Then
                If clearAll Then
                End If
                ATKTALA = "          "
            End If
            If clearAll Then
            End If
            ' Text members are reset to fixed-width runs of spaces rather than to empty strings,
            ' for example two for ATEIN2, one for ATEINK and four each for ATSVSK and ATSVPO.
            ' ATPONR is the only member here that is set to 0.
            ATEIN2 = "  "
            ATFDAGS = "        "
            ATKERFI = "          "
            ATFYRRK = "          "
            ATSVSK = "    "
            ATSVPO = "    "
            ATPONR = 0
            ATHEIM = "                     "
            ATNAFN = "                               "
            ATEINK = " "
            ATPOSTF = "                               "
            ATKBEID = "          "
            ATBREY = "        "
            ATTOMT2 = "     "
            ATDANY = "        "
            ATRFAN = "  "
            ATKYN = " "
            ATRANA = "                               "

        End Sub

    End Class

    ''' <summary>
    ''' Binds the AM0004P file to its typed buffer. The constructor names the file, AllocateBuffer
    ''' creates the buffer and keys, and the three ASSV columns move between buffer and members
    ''' through the populate methods.
    ''' </summary>
    Public Class AM0004P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        ''' <summary>
        ''' Typed record buffer for AM0004P. It stays Nothing until AllocateBuffer assigns it, so
        ''' every populate method depends on that call having happened first.
        ''' </summary>
        Private buffer As FileBuffers.Kerfiskennitolur_AM0004P

        ''' <summary>
        ''' Two key objects of the same type. AllocateBuffer gives each one its own New instance, so
        ''' a value set on one never shows up on the other.
        ''' </summary>
        Public KeyAM0004P1, KezAM0004P1 As FileBuffers.Kerfiskennitolur_AM0004P.AM0004P1.Key


        ''' <summary>
        ''' Takes every DBFile setting except the file name from the caller.
        ''' </summary>
        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0004P goes first, ahead of strFilename, and the remaining
            ' arguments are passed on unchanged and in the same order.
            MyBase.New( "AM0004P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Overrides the DBFile hook. It replaces buffer and both key objects with fresh instances,
        ''' so key values set before a second call are lost, and it hands buffer back as the
        ''' AdgDataSet the base type expects.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0004P
            KeyAM0004P1 = New FileBuffers.Kerfiskennitolur_AM0004P.AM0004P1.Key
            KezAM0004P1 = New FileBuffers.Kerfiskennitolur_AM0004P.AM0004P1.Key
            Return buffer

        End Function

        ''' <summary>
        ''' Copies all three ASSV members into the AM0004P1Format record, with no regard for which
        ''' ones changed.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            With buffer.AM0004P1Format
                .ASSVNR = ASSVNR
                .ASSVFE = ASSVFE
                .ASSVTG = ASSVTG
            End With

        End Sub

        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            ' Uses the same in-place upper-casing as the other files, with the same need for a
            ' non-empty array; afterwards a name given as assvfe matches the ASSVFE test.
            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0004P1Format
                If Array.IndexOf(myFields, "ASSVNR") >= 0 Then .ASSVNR = ASSVNR
                If Array.IndexOf(myFields, "ASSVFE") >= 0 Then .ASSVFE = ASSVFE
                If Array.IndexOf(myFields, "ASSVTG") >= 0 Then .ASSVTG = ASSVTG
            End With

        End Sub

        ''' <summary>
        ''' Copies the three ASSV columns of the current record back into the members, overwriting
        ''' their earlier values.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0004P1Format
                ASSVNR = .ASSVNR
                ASSVFE = .ASSVFE
                ASSVTG = .ASSVTG
            End With

        End Sub

        ''' <summary>
        ''' ASSVNR is blanked only when keepKeys is False. clearAll has no effect; ASSVFE and
        ''' ASSVTG are blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0004P1(keepKeys As Boolean, clearAll As Boolean)

            ' With keepKeys False, ASSVNR becomes four spaces. ASSVFE and ASSVTG below are reset
            ' to longer runs of spaces either way.
            If Not keepKeys Then
                If clearAll Then
                End If
                ASSVNR = "    "
            End If
            If clearAll Then
            End If
            ASSVFE = "                              "
            ASSVTG = "                              "

        End Sub
    End Class

    ''' <summary>
    ''' Same structure as AM0004P_f, bound to AM0005P, whose record has the three AP columns.
    ''' </summary>
    Public Class AM0005P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        Private buffer As FileBuffers.Kerfiskennitolur_AM0005P

        Public KeyAM0005P1, KezAM0005P1 As FileBuffers.Kerfiskennitolur_AM0005P.AM0005P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The file name AM0005P is fixed here, and the caller's arguments follow unchanged.
            MyBase.New( "AM0005P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Creates a new buffer and key pair on each call, then returns buffer as the base
        ''' AdgDataSet.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0005P
            KeyAM0005P1 = New FileBuffers.Kerfiskennitolur_AM0005P.AM0005P1.Key
            KezAM0005P1 = New FileBuffers.Kerfiskennitolur_AM0005P.AM0005P1.Key
            Return buffer

        End Function

        ''' <summary>
        ''' Copies APPONR, APPOST and APUMBO into the AM0005P1Format record.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            With buffer.AM0005P1Format
                .APPONR = APPONR
                .APPOST = APPOST
                .APUMBO = APUMBO
            End With

        End Sub

        ''' <summary>
        ''' Writes only the named AP columns after upper-casing the names in place, so a call with
        ''' {"appost"} changes APPOST in the buffer and nothing else.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0005P1Format
                If Array.IndexOf(myFields, "APPONR") >= 0 Then .APPONR = APPONR
                If Array.IndexOf(myFields, "APPOST") >= 0 Then .APPOST = APPOST
                If Array.IndexOf(myFields, "APUMBO") >= 0 Then .APUMBO = APUMBO
            End With

        End Sub

        ''' <summary>
        ''' Copies the three AP columns of the current record into the members.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0005P1Format
                APPONR = .APPONR
                APPOST = .APPOST
                APUMBO = .APUMBO
            End With

        End Sub

        ''' <summary>
        ''' APPONR is zeroed only when keepKeys is False. APUMBO is also numeric but is not keyed
        ''' here, so it is zeroed on every call.
        ''' </summary>
        Friend Sub ClearAM0005P1(keepKeys As Boolean, clearAll As Boolean)

            ' A call with keepKeys True leaves APPONR unchanged but still resets APPOST to spaces
            ' and APUMBO to 0.
            If Not keepKeys Then
                If clearAll Then
                End If
                APPONR = 0
            End If
            If clearAll Then
            End If
            APPOST = "                     "
            APUMBO = 0

        End Sub
    End Class

    ''' <summary>
    ''' Binds the AM0006P file to a buffer with the two AR columns, and follows the same allocate,
    ''' populate and clear pattern as the other nested classes.
    ''' </summary>
    Public Class AM0006P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        Private buffer As FileBuffers.Kerfiskennitolur_AM0006P

        Public KeyAM0006P1, KezAM0006P1 As FileBuffers.Kerfiskennitolur_AM0006P.AM0006P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0006P goes first, followed by the caller's arguments unchanged.
            MyBase.New( "AM0006P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Replaces the buffer and both keys on each call and returns the buffer to the base type.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0006P
            KeyAM0006P1 = New FileBuffers.Kerfiskennitolur_AM0006P.AM0006P1.Key
            KezAM0006P1 = New FileBuffers.Kerfiskennitolur_AM0006P.AM0006P1.Key
            Return buffer

        End Function

        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            ' Copies both AR members into the AM0006P1Format record.
            With buffer.AM0006P1Format
                .ARIFKO = ARIFKO
                .ARFANG = ARFANG
            End With

        End Sub

        ''' <summary>
        ''' Upper-cases the names in place and then writes ARIFKO or ARFANG only when its name is
        ''' listed.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0006P1Format
                If Array.IndexOf(myFields, "ARIFKO") >= 0 Then .ARIFKO = ARIFKO
                If Array.IndexOf(myFields, "ARFANG") >= 0 Then .ARFANG = ARFANG
            End With

        End Sub

        ''' <summary>
        ''' Copies both AR columns of the current record back into the members.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0006P1Format
                ARIFKO = .ARIFKO
                ARFANG = .ARFANG
            End With

        End Sub

        ''' <summary>
        ''' ARIFKO is blanked only when keepKeys is False, while ARFANG is blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0006P1(keepKeys As Boolean, clearAll As Boolean)

            ' With keepKeys False, ARIFKO becomes two spaces.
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
    ''' Binds AM0008P, the widest of the plain files here at eight AM columns, to its typed buffer
    ''' and key pair.
    ''' </summary>
    Public Class AM0008P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        Private buffer As FileBuffers.Kerfiskennitolur_AM0008P

        Public KeyAM0008P1, KezAM0008P1 As FileBuffers.Kerfiskennitolur_AM0008P.AM0008P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0008P goes first, followed by the caller's arguments unchanged.
            MyBase.New( "AM0008P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Builds a fresh buffer and two independent key objects, discarding any earlier ones, and
        ''' returns the buffer.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0008P
            KeyAM0008P1 = New FileBuffers.Kerfiskennitolur_AM0008P.AM0008P1.Key
            KezAM0008P1 = New FileBuffers.Kerfiskennitolur_AM0008P.AM0008P1.Key
            Return buffer

        End Function

        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            ' Copies all eight AM members into the AM0008P1Format record in one pass.
            With buffer.AM0008P1Format
                .AMKENN = AMKENN
                .AMAUTH = AMAUTH
                .AMTEXT = AMTEXT
                .AMSTDD = AMSTDD
                .AMSTMM = AMSTMM
                .AMSTAA = AMSTAA
                .AMSTTT = AMSTTT
                .AMSTUS = AMSTUS
            End With

        End Sub

        ''' <summary>
        ''' Upper-cases the names in place, then runs eight IndexOf searches, one per column; names
        ''' that match no column, such as AMXXXX, change nothing.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0008P1Format
                If Array.IndexOf(myFields, "AMKENN") >= 0 Then .AMKENN = AMKENN
                If Array.IndexOf(myFields, "AMAUTH") >= 0 Then .AMAUTH = AMAUTH
                If Array.IndexOf(myFields, "AMTEXT") >= 0 Then .AMTEXT = AMTEXT
                If Array.IndexOf(myFields, "AMSTDD") >= 0 Then .AMSTDD = AMSTDD
                If Array.IndexOf(myFields, "AMSTMM") >= 0 Then .AMSTMM = AMSTMM
                If Array.IndexOf(myFields, "AMSTAA") >= 0 Then .AMSTAA = AMSTAA
                If Array.IndexOf(myFields, "AMSTTT") >= 0 Then .AMSTTT = AMSTTT
                If Array.IndexOf(myFields, "AMSTUS") >= 0 Then .AMSTUS = AMSTUS
            End With

        End Sub

        ''' <summary>
        ''' Copies every AM column of the current record into the members, replacing their old
        ''' values.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0008P1Format
                AMKENN = .AMKENN
                AMAUTH = .AMAUTH
                AMTEXT = .AMTEXT
                AMSTDD = .AMSTDD
                AMSTMM = .AMSTMM
                AMSTAA = .AMSTAA
                AMSTTT = .AMSTTT
                AMSTUS = .AMSTUS
            End With

        End Sub

        ''' <summary>
        ''' AMKENN and the four AMST numeric fields are zeroed together, only when keepKeys is
        ''' False. AMAUTH, AMTEXT and AMSTUS are blanked on every call, so a clear with keepKeys
        ''' True leaves those five numbers as they were.
        ''' </summary>
        Friend Sub ClearAM0008P1(keepKeys As Boolean, clearAll As Boolean)

            ' Here AMKENN and the AMST members are set in AA, MM, DD, TT order, unlike the order
            ' used by populateBuffer. The order has no effect, because each line is a plain
            ' independent assignment.
            If Not keepKeys Then
                If clearAll Then
                End If
                AMKENN = 0
                AMSTAA = 0
                AMSTMM = 0
                AMSTDD = 0
                AMSTTT = 0
            End If
            If clearAll Then
            End If
            AMAUTH = " "
            AMTEXT = "                                                  "
            AMSTUS = "          "

        End Sub
    End Class

    ''' <summary>
    ''' Binds AM0016P, whose seven AL columns follow the same layout as the AM columns of AM0008P
    ''' without an AUTH field, to its typed buffer.
    ''' </summary>
    Public Class AM0016P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        Private buffer As FileBuffers.Kerfiskennitolur_AM0016P

        Public KeyAM0016P1, KezAM0016P1 As FileBuffers.Kerfiskennitolur_AM0016P.AM0016P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0016P goes first, followed by the caller's arguments unchanged.
            MyBase.New( "AM0016P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Replaces the buffer and both keys with new instances and returns the buffer.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0016P
            KeyAM0016P1 = New FileBuffers.Kerfiskennitolur_AM0016P.AM0016P1.Key
            KezAM0016P1 = New FileBuffers.Kerfiskennitolur_AM0016P.AM0016P1.Key
            Return buffer

        End Function

        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            ' Copies all seven AL members into the AM0016P1Format record.
            With buffer.AM0016P1Format
                .ALKENN = ALKENN
                .ALTEXT = ALTEXT
                .ALSTDD = ALSTDD
                .ALSTMM = ALSTMM
                .ALSTAA = ALSTAA
                .ALSTTT = ALSTTT
                .ALSTUS = ALSTUS
            End With

        End Sub

        ''' <summary>
        ''' Upper-cases the names in place and writes only the listed AL columns, leaving the rest
        ''' of the buffer untouched.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0016P1Format
                If Array.IndexOf(myFields, "ALKENN") >= 0 Then .ALKENN = ALKENN
                If Array.IndexOf(myFields, "ALTEXT") >= 0 Then .ALTEXT = ALTEXT
                If Array.IndexOf(myFields, "ALSTDD") >= 0 Then .ALSTDD = ALSTDD
                If Array.IndexOf(myFields, "ALSTMM") >= 0 Then .ALSTMM = ALSTMM
                If Array.IndexOf(myFields, "ALSTAA") >= 0 Then .ALSTAA = ALSTAA
                If Array.IndexOf(myFields, "ALSTTT") >= 0 Then .ALSTTT = ALSTTT
                If Array.IndexOf(myFields, "ALSTUS") >= 0 Then .ALSTUS = ALSTUS
            End With

        End Sub

        ''' <summary>
        ''' Copies the seven AL columns of the current record back into the members.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0016P1Format
                ALKENN = .ALKENN
                ALTEXT = .ALTEXT
                ALSTDD = .ALSTDD
                ALSTMM = .ALSTMM
                ALSTAA = .ALSTAA
                ALSTTT = .ALSTTT
                ALSTUS = .ALSTUS
            End With

        End Sub

        ''' <summary>
        ''' ALKENN and the four ALST numeric fields are zeroed only when keepKeys is False. ALTEXT
        ''' and ALSTUS are blanked on every call.
        ''' </summary>
        Friend Sub ClearAM0016P1(keepKeys As Boolean, clearAll As Boolean)

            ' With keepKeys True, the five numeric AL members survive the clear, while ALTEXT and
            ' ALSTUS are still overwritten with spaces.
            If Not keepKeys Then
                If clearAll Then
                End If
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
    ''' Binds AM0011P and its seven ATS columns to a typed buffer and key pair, following the same
    ''' pattern as the other classes.
    ''' </summary>
    Public Class AM0011P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        Private buffer As FileBuffers.Kerfiskennitolur_AM0011P

        Public KeyAM0011P1, KezAM0011P1 As FileBuffers.Kerfiskennitolur_AM0011P.AM0011P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0011P goes first, followed by the caller's arguments unchanged.
            MyBase.New( "AM0011P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Creates a new buffer and key pair on each call and returns the buffer to the base type.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0011P
            KeyAM0011P1 = New FileBuffers.Kerfiskennitolur_AM0011P.AM0011P1.Key
            KezAM0011P1 = New FileBuffers.Kerfiskennitolur_AM0011P.AM0011P1.Key
            Return buffer

        End Function

        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            With buffer.AM0011P1Format
                ' Copies all seven ATS members into the AM0011P1Format record.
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
        ''' Upper-cases the names in place, then tests each of the seven column names against the
        ''' array.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0011P1Format
                If Array.IndexOf(myFields, "ATSKEN") >= 0 Then .ATSKEN = ATSKEN
                If Array.IndexOf(myFields, "ATSIMI") >= 0 Then .ATSIMI = ATSIMI
                If Array.IndexOf(myFields, "ATSIST") >= 0 Then .ATSIST = ATSIST
                If Array.IndexOf(myFields, "ATSILY") >= 0 Then .ATSILY = ATSILY
                If Array.IndexOf(myFields, "ATSIBA") >= 0 Then .ATSIBA = ATSIBA
                If Array.IndexOf(myFields, "ATSIBR") >= 0 Then .ATSIBR = ATSIBR
                If Array.IndexOf(myFields, "ATSIFE") >= 0 Then .ATSIFE = ATSIFE
            End With

        End Sub

        ''' <summary>
        ''' Copies the seven ATS columns of the current record into the members.
        ''' </summary>
        Protected Overrides Sub populateFields()

            With buffer.AM0011P1Format
                ATSKEN = .ATSKEN
                ATSIMI = .ATSIMI
                ATSIST = .ATSIST
                ATSILY = .ATSILY
                ATSIBA = .ATSIBA
                ATSIBR = .ATSIBR
                ATSIFE = .ATSIFE
            End With

        End Sub

        ''' <summary>
        ''' ATSKEN and ATSIMI are zeroed only when keepKeys is False. ATSIBR is numeric but outside
        ''' that pair, so it is zeroed on every call along with the text fields.
        ''' </summary>
        Friend Sub ClearAM0011P1(keepKeys As Boolean, clearAll As Boolean)

            If Not keepKeys Then
                If clearAll Then
                End If
                ATSKEN = 0
                ATSIMI = 0
            End If
            If clearAll Then
            End If
            ' ATSIST, ATSIBA and ATSIFE are each reset to a single space, and ATSILY to a longer
            ' run of spaces.
            ATSIST = " "
            ATSILY = "                                        "
            ATSIBA = " "
            ATSIBR = 0
            ATSIFE = " "

        End Sub
    End Class

    Partial Public Class AM0015P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile


        ''' <summary>
        ''' Typed buffer for AM0015P, set only by AllocateBuffer, which the populate methods below
        ''' rely on having run.
        ''' </summary>
        Private buffer As FileBuffers.Kerfiskennitolur_AM0015P

        Public KeyAM0015P1, KezAM0015P1 As FileBuffers.Kerfiskennitolur_AM0015P.AM0015P1.Key


        Public Sub New( ByVal strFilename As String, ByVal [Alias] As String, ByVal len As Int32, ByVal hash As String, ByVal seq As Boolean, _
            ByVal recLen As Int32, ByVal library As String, ByVal inLib As String, ByVal uniqueName As String, ByVal add As Boolean, _
            ByVal log As Boolean, ByVal act As Action )

            ' The literal name AM0015P goes first, followed by the caller's arguments unchanged.
            MyBase.New( "AM0015P", strFilename, [Alias], len, hash , seq, recLen, library, inLib, uniqueName, add, log, act ) 

        End Sub


        ''' <summary>
        ''' Replaces the buffer and both AM0015P1 keys and returns the buffer.
        ''' </summary>
        Protected Overrides Function AllocateBuffer() As ASNA.DataGate.Client.AdgDataSet

            buffer = New FileBuffers.Kerfiskennitolur_AM0015P
            KeyAM0015P1 = New FileBuffers.Kerfiskennitolur_AM0015P.AM0015P1.Key
            KezAM0015P1 = New FileBuffers.Kerfiskennitolur_AM0015P.AM0015P1.Key
            Return buffer

        End Function

        ''' <summary>
        ''' Copies ATSIST and ATSITE into AM0015P1Format. ATSIST also appears in AM0011P_f, but each
        ''' class writes into its own buffer.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal myFormat As String)

            With buffer.AM0015P1Format
                .ATSIST = ATSIST
                .ATSITE = ATSITE
            End With

        End Sub

        ''' <summary>
        ''' Upper-cases the names in place, then writes ATSIST or ATSITE only when its name appears
        ''' in the array.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal myFormat As String, ByVal myFields As String())

            Dim i As Int32 = 0
            Do
                myFields(i) = myFields(i).ToUpper
                i += 1
            Loop While i < myFields.Length
            With buffer.AM0015P1Format
                If Array.IndexOf(myFields, "ATSIST") >= 0 Then .ATSIST = ATSIST
                If Array.IndexOf(myFields, "ATSITE") >= 0 Then .ATSITE = ATSITE
            End With

        End Sub

    End Class

End Class
End Namespace
