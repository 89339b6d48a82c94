' Binds several database files to the fields of the Utangards form, using one nested ASNA Visual
' RPG DBFile subclass per file. Each subclass allocates a typed DataGate buffer and key objects.
' It copies Utangards fields into the record, either all of them or only a named subset, and
' copies record columns back into the fields; a Clear method resets the fields to spaces or zero.
' Every class reads and writes the same Utangards fields, and ATKENN, ATPONR, ATNAFN, ATEINK,
' ATRANA, ATUMBM and ATKYN belong to more than one format, so loading one file changes what
' another file's record will carry. The populate methods dereference buffer, so allocateBuffer
' must already have run when the base class calls them.
Namespace BrinoRen

    Partial Public Class Utangards
        Inherits System.Windows.Forms.Form

        Partial Public Class AM0001P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Copies into the AM0001P1 record only the Utangards fields whose names appear in
            ''' fieldList; every other column keeps whatever the buffer already held.
            ''' recordFormatName is not read here. For example, fieldList {"ateink", "AtKenn"}
            ''' becomes {"ATEINK", "ATKENN"}, so only those two columns are copied, and ATNAFN and
            ''' the rest stay as they were.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.AM0001P1Format
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                ' Upper-cases each name in place so that the case-sensitive Array.IndexOf tests
                ' below match however the caller spelled the names. The caller's own array is
                ' changed, so it holds the upper-case names after the call returns.
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                ' Each test stands alone. A name listed twice is still copied only once, and a
                ' name that matches no column of this format, such as one from another file, is
                ' skipped without error.
                If Array.IndexOf(fieldList, "ATEINK") >= 0 Then
                    record.ATEINK = Utangards.ATEINK
                End If
                If Array.IndexOf(fieldList, "ATKENN") >= 0 Then
                    record.ATKENN = Utangards.ATKENN
                End If
                If Array.IndexOf(fieldList, "ATNAFN") >= 0 Then
                    record.ATNAFN = Utangards.ATNAFN
                End If
                If Array.IndexOf(fieldList, "ATRANA") >= 0 Then
                    record.ATRANA = Utangards.ATRANA
                End If
                If Array.IndexOf(fieldList, "ATHEIM") >= 0 Then
                    record.ATHEIM = Utangards.ATHEIM
                End If
                If Array.IndexOf(fieldList, "ATHEIT") >= 0 Then
                    record.ATHEIT = Utangards.ATHEIT
                End If
                If Array.IndexOf(fieldList, "ATPONR") >= 0 Then
                    record.ATPONR = Utangards.ATPONR
                End If
                If Array.IndexOf(fieldList, "ATFDAG") >= 0 Then
                    record.ATFDAG = Utangards.ATFDAG
                End If
                If Array.IndexOf(fieldList, "ATFMAN") >= 0 Then
                    record.ATFMAN = Utangards.ATFMAN
                End If
                If Array.IndexOf(fieldList, "ATFART") >= 0 Then
                    record.ATFART = Utangards.ATFART
                End If
                If Array.IndexOf(fieldList, "ATKYN") >= 0 Then
                    record.ATKYN = Utangards.ATKYN
                End If
                If Array.IndexOf(fieldList, "ATFJSK") >= 0 Then
                    record.ATFJSK = Utangards.ATFJSK
                End If
                If Array.IndexOf(fieldList, "ATHJU") >= 0 Then
                    record.ATHJU = Utangards.ATHJU
                End If
                If Array.IndexOf(fieldList, "ATMAKI") >= 0 Then
                    record.ATMAKI = Utangards.ATMAKI
                End If
                If Array.IndexOf(fieldList, "ATUMBM") >= 0 Then
                    record.ATUMBM = Utangards.ATUMBM
                End If
                If Array.IndexOf(fieldList, "ATSOKN") >= 0 Then
                    record.ATSOKN = Utangards.ATSOKN
                End If
                If Array.IndexOf(fieldList, "ATBANN") >= 0 Then
                    record.ATBANN = Utangards.ATBANN
                End If
                If Array.IndexOf(fieldList, "ATKEVI") >= 0 Then
                    record.ATKEVI = Utangards.ATKEVI
                End If
                If Array.IndexOf(fieldList, "ATBTIL") >= 0 Then
                    record.ATBTIL = Utangards.ATBTIL
                End If
                If Array.IndexOf(fieldList, "ATAFDR") >= 0 Then
                    record.ATAFDR = Utangards.ATAFDR
                End If
                If Array.IndexOf(fieldList, "ATDAGS") >= 0 Then
                    record.ATDAGS = Utangards.ATDAGS
                End If
                If Array.IndexOf(fieldList, "ATSVFE") >= 0 Then
                    record.ATSVFE = Utangards.ATSVFE
                End If
                If Array.IndexOf(fieldList, "ATREKF") >= 0 Then
                    record.ATREKF = Utangards.ATREKF
                End If
                If Array.IndexOf(fieldList, "ATREK2") >= 0 Then
                    record.ATREK2 = Utangards.ATREK2
                End If
                If Array.IndexOf(fieldList, "ATSEMI") >= 0 Then
                    record.ATSEMI = Utangards.ATSEMI
                End If
                If Array.IndexOf(fieldList, "ATPOHO") >= 0 Then
                    record.ATPOHO = Utangards.ATPOHO
                End If
                If Array.IndexOf(fieldList, "ATPOPO") >= 0 Then
                    record.ATPOPO = Utangards.ATPOPO
                End If
                If Array.IndexOf(fieldList, "ATSVF2") >= 0 Then
                    record.ATSVF2 = Utangards.ATSVF2
                End If
                If Array.IndexOf(fieldList, "ATSVF3") >= 0 Then
                    record.ATSVF3 = Utangards.ATSVF3
                End If
                If Array.IndexOf(fieldList, "ATAVGR") >= 0 Then
                    record.ATAVGR = Utangards.ATAVGR
                End If
                If Array.IndexOf(fieldList, "ATISAT") >= 0 Then
                    record.ATISAT = Utangards.ATISAT
                End If
                If Array.IndexOf(fieldList, "ATVASK") >= 0 Then
                    record.ATVASK = Utangards.ATVASK
                End If
                If Array.IndexOf(fieldList, "ATDABR") >= 0 Then
                    record.ATDABR = Utangards.ATDABR
                End If
                If Array.IndexOf(fieldList, "ATADSE") >= 0 Then
                    record.ATADSE = Utangards.ATADSE
                End If
                If Array.IndexOf(fieldList, "ATSILO") >= 0 Then
                    record.ATSILO = Utangards.ATSILO
                End If
                If Array.IndexOf(fieldList, "ATL112") >= 0 Then
                    record.ATL112 = Utangards.ATL112
                End If
                If Array.IndexOf(fieldList, "ATNYSK") >= 0 Then
                    record.ATNYSK = Utangards.ATNYSK
                End If
                If Array.IndexOf(fieldList, "ATNYRA") >= 0 Then
                    record.ATNYRA = Utangards.ATNYRA
                End If
                If Array.IndexOf(fieldList, "ATKDAG") >= 0 Then
                    record.ATKDAG = Utangards.ATKDAG
                End If
            End Sub

            ''' <summary>
            ''' Copies every AM0001P1 column back into its Utangards field, in the opposite
            ''' direction to populateBufferWithFields. Seven of these fields also belong to
            ''' AM0040P1, so this overwrites the values that an earlier AM0040P or AM0041L load
            ''' placed there.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.AM0001P1Format
                Utangards.ATEINK = record.ATEINK
                Utangards.ATKENN = record.ATKENN
                Utangards.ATNAFN = record.ATNAFN
                Utangards.ATRANA = record.ATRANA
                Utangards.ATHEIM = record.ATHEIM
                Utangards.ATHEIT = record.ATHEIT
                Utangards.ATPONR = record.ATPONR
                Utangards.ATFDAG = record.ATFDAG
                Utangards.ATFMAN = record.ATFMAN
                Utangards.ATFART = record.ATFART
                Utangards.ATKYN = record.ATKYN
                Utangards.ATFJSK = record.ATFJSK
                Utangards.ATHJU = record.ATHJU
                Utangards.ATMAKI = record.ATMAKI
                Utangards.ATUMBM = record.ATUMBM
                Utangards.ATSOKN = record.ATSOKN
                Utangards.ATBANN = record.ATBANN
                Utangards.ATKEVI = record.ATKEVI
                Utangards.ATBTIL = record.ATBTIL
                Utangards.ATAFDR = record.ATAFDR
                Utangards.ATDAGS = record.ATDAGS
                Utangards.ATSVFE = record.ATSVFE
                Utangards.ATREKF = record.ATREKF
                Utangards.ATREK2 = record.ATREK2
                Utangards.ATSEMI = record.ATSEMI
                Utangards.ATPOHO = record.ATPOHO
                Utangards.ATPOPO = record.ATPOPO
                Utangards.ATSVF2 = record.ATSVF2
                Utangards.ATSVF3 = record.ATSVF3
                Utangards.ATAVGR = record.ATAVGR
                Utangards.ATISAT = record.ATISAT
                Utangards.ATVASK = record.ATVASK
                Utangards.ATDABR = record.ATDABR
                Utangards.ATADSE = record.ATADSE
                Utangards.ATSILO = record.ATSILO
                Utangards.ATL112 = record.ATL112
                Utangards.ATNYSK = record.ATNYSK
                Utangards.ATNYRA = record.ATNYRA
                Utangards.ATKDAG = record.ATKDAG
            End Sub

            ''' <summary>
            ''' Resets this format's screen fields to blank defaults: space-filled strings for text
            ''' and zero for numbers. ATKENN is reset only when keepKeys is False. When it is
            ''' True, ATKENN keeps its current value and every other field is still reset.
            ''' </summary>
            Friend Sub ClearAM0001P1(keepKeys As Boolean, clearAll As Boolean)
                ' Only ATKENN depends on keepKeys. The nested clearAll test has an empty body, so
                ' the result is the same whichever clearAll value is passed.
                If (Not keepKeys) Then
                    If clearAll Then
                    End If
                    Utangards.ATKENN = 0D
                End If
                If clearAll Then
                End If
                ' From here on, every field is reset on every call. Each text column gets a run of
                ' spaces of its own fixed width, and each numeric column gets the Decimal literal
                ' 0D.
                Utangards.ATEINK = " "
                Utangards.ATNAFN = "                               "
                Utangards.ATRANA = "                               "
                Utangards.ATHEIM = "                     "
                Utangards.ATHEIT = "                     "
                Utangards.ATPONR = 0D
                Utangards.ATFDAG = 0D
                Utangards.ATFMAN = 0D
                Utangards.ATFART = 0D
                Utangards.ATKYN = " "
                Utangards.ATFJSK = 0D
                Utangards.ATHJU = " "
                Utangards.ATMAKI = 0D
                Utangards.ATUMBM = 0D
                Utangards.ATSOKN = "   "
                Utangards.ATBANN = " "
                Utangards.ATKEVI = 0D
                Utangards.ATBTIL = "                               "
                Utangards.ATAFDR = "    "
                Utangards.ATDAGS = 0D
                Utangards.ATSVFE = "    "
                Utangards.ATREKF = " "
                Utangards.ATREK2 = "  "
                Utangards.ATSEMI = "                "
                Utangards.ATPOHO = 0D
                Utangards.ATPOPO = 0D
                Utangards.ATSVF2 = "    "
                Utangards.ATSVF3 = "    "
                Utangards.ATAVGR = 0D
                Utangards.ATISAT = "     "
                Utangards.ATVASK = "          "
                Utangards.ATDABR = 0D
                Utangards.ATADSE = "            "
                Utangards.ATSILO = "            "
                Utangards.ATL112 = "            "
                Utangards.ATNYSK = 0D
                Utangards.ATNYRA = " "
                Utangards.ATKDAG = 0D
            End Sub

        End Class

        ''' <summary>
        ''' Binds the AM0040P file's single format, AM0040P1, to seventeen Utangards fields. Its
        ''' buffer type comes from the HostIntegration.DataBaseAccess namespace rather than
        ''' FileBuffers, and the record is reached as AM0040P1Format.
        ''' </summary>
        Public Class AM0040P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Typed DataGate data set for AM0040P. It is Nothing until allocateBuffer runs, so
            ''' every populate method below depends on the base class calling allocateBuffer first.
            ''' </summary>
            Private buffer As HostIntegration.DataBaseAccess.Utangards_AM0040P
            ''' <summary>
            ''' Key object for the AM0040P1 format. allocateBuffer replaces it with a fresh
            ''' instance, so a reference taken before a reallocation keeps pointing at the old key.
            ''' </summary>
            Public KeyAM0040P1 As HostIntegration.DataBaseAccess.Utangards_AM0040P.AM0040P1.Key
            ''' <summary>
            ''' A second public key of the same type, created at the same moment as KeyAM0040P1, so
            ''' outside code can fill the two independently.
            ''' </summary>
            Public KezAM0040P1 As HostIntegration.DataBaseAccess.Utangards_AM0040P.AM0040P1.Key
            ''' <summary>
            ''' Passes the literal identifier "AM0040P" as the first base argument and forwards
            ''' every other argument unchanged, so callers cannot register this class under another
            ''' identifier.
            ''' </summary>
            Public Sub New(filename As String, name As String, maxWidth As Integer, picFormat As String, isFile As Boolean, maxRecords As Integer, genOptions As String, extName As String, fileSuffix As String, openForRelativeOnly As Boolean, isExternallyDescribed As Boolean, changeBufferAction As System.Action)
                MyBase.New("AM0040P", filename, name, maxWidth, picFormat, isFile, maxRecords, genOptions, extName, fileSuffix, openForRelativeOnly, isExternallyDescribed, changeBufferAction)
            End Sub

            ''' <summary>
            ''' Creates the buffer and both key objects and returns the buffer to the base class as
            ''' its AdgDataSet. Each call discards the previous buffer and keys along with any
            ''' values they held.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New HostIntegration.DataBaseAccess.Utangards_AM0040P()
                KeyAM0040P1 = New HostIntegration.DataBaseAccess.Utangards_AM0040P.AM0040P1.Key()
                KezAM0040P1 = New HostIntegration.DataBaseAccess.Utangards_AM0040P.AM0040P1.Key()
                Return buffer
            End Function

            ''' <summary>
            ''' Copies all seventeen AM0040P1 columns from the Utangards fields into the record,
            ''' whatever recordFormatName holds. populateBufferWithFields, by contrast, copies only
            ''' the columns it is asked for.
            ''' </summary>
            Protected Overrides Sub populateBuffer(recordFormatName As String)
                Dim record = buffer.AM0040P1Format
                record.ATEIN2 = Utangards.ATEIN2
                record.ATNANR = Utangards.ATNANR
                record.ATKENN = Utangards.ATKENN
                record.ATSVSK = Utangards.ATSVSK
                record.ATSVPO = Utangards.ATSVPO
                record.ATPONR = Utangards.ATPONR
                record.ATPOST = Utangards.ATPOST
                record.ATNAFN = Utangards.ATNAFN
                record.ATEINK = Utangards.ATEINK
                record.ATRANA = Utangards.ATRANA
                record.ATUMBM = Utangards.ATUMBM
                record.ATBREY = Utangards.ATBREY
                record.ATDANY = Utangards.ATDANY
                record.ATRFAN = Utangards.ATRFAN
                record.ATKYN = Utangards.ATKYN
                record.ATATH1 = Utangards.ATATH1
                record.ATATH2 = Utangards.ATATH2
            End Sub

            ''' <summary>
            ''' Uses the same name filter as AM0001P_f.populateBufferWithFields, applied to the
            ''' AM0040P1 columns. With fieldList {"atkenn"}, only ATKENN reaches the record, and the
            ''' other sixteen columns keep their buffer values.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.AM0040P1Format
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                If Array.IndexOf(fieldList, "ATEIN2") >= 0 Then
                    record.ATEIN2 = Utangards.ATEIN2
                End If
                If Array.IndexOf(fieldList, "ATNANR") >= 0 Then
                    record.ATNANR = Utangards.ATNANR
                End If
                If Array.IndexOf(fieldList, "ATKENN") >= 0 Then
                    record.ATKENN = Utangards.ATKENN
                End If
                If Array.IndexOf(fieldList, "ATSVSK") >= 0 Then
                    record.ATSVSK = Utangards.ATSVSK
                End If
                If Array.IndexOf(fieldList, "ATSVPO") >= 0 Then
                    record.ATSVPO = Utangards.ATSVPO
                End If
                If Array.IndexOf(fieldList, "ATPONR") >= 0 Then
                    record.ATPONR = Utangards.ATPONR
                End If
                If Array.IndexOf(fieldList, "ATPOST") >= 0 Then
                    record.ATPOST = Utangards.ATPOST
                End If
                If Array.IndexOf(fieldList, "ATNAFN") >= 0 Then
                    record.ATNAFN = Utangards.ATNAFN
                End If
                If Array.IndexOf(fieldList, "ATEINK") >= 0 Then
                    record.ATEINK = Utangards.ATEINK
                End If
                If Array.IndexOf(fieldList, "ATRANA") >= 0 Then
                    record.ATRANA = Utangards.ATRANA
                End If
                If Array.IndexOf(fieldList, "ATUMBM") >= 0 Then
                    record.ATUMBM = Utangards.ATUMBM
                End If
                If Array.IndexOf(fieldList, "ATBREY") >= 0 Then
                    record.ATBREY = Utangards.ATBREY
                End If
                If Array.IndexOf(fieldList, "ATDANY") >= 0 Then
                    record.ATDANY = Utangards.ATDANY
                End If
                If Array.IndexOf(fieldList, "ATRFAN") >= 0 Then
                    record.ATRFAN = Utangards.ATRFAN
                End If
                If Array.IndexOf(fieldList, "ATKYN") >= 0 Then
                    record.ATKYN = Utangards.ATKYN
                End If
                If Array.IndexOf(fieldList, "ATATH1") >= 0 Then
                    record.ATATH1 = Utangards.ATATH1
                End If
                If Array.IndexOf(fieldList, "ATATH2") >= 0 Then
                    record.ATATH2 = Utangards.ATATH2
                End If
            End Sub

            ''' <summary>
            ''' Loads all seventeen AM0040P1 columns into the Utangards fields. The shared names
            ''' (ATKENN, ATPONR, ATNAFN, ATEINK, ATRANA, ATUMBM, ATKYN) replace whatever an AM0001P
            ''' load left in them.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.AM0040P1Format
                Utangards.ATEIN2 = record.ATEIN2
                Utangards.ATNANR = record.ATNANR
                Utangards.ATKENN = record.ATKENN
                Utangards.ATSVSK = record.ATSVSK
                Utangards.ATSVPO = record.ATSVPO
                Utangards.ATPONR = record.ATPONR
                Utangards.ATPOST = record.ATPOST
                Utangards.ATNAFN = record.ATNAFN
                Utangards.ATEINK = record.ATEINK
                Utangards.ATRANA = record.ATRANA
                Utangards.ATUMBM = record.ATUMBM
                Utangards.ATBREY = record.ATBREY
                Utangards.ATDANY = record.ATDANY
                Utangards.ATRFAN = record.ATRFAN
                Utangards.ATKYN = record.ATKYN
                Utangards.ATATH1 = record.ATATH1
                Utangards.ATATH2 = record.ATATH2
            End Sub

            ''' <summary>
            ''' ATKENN is the field kept when keepKeys is True. All other fields of the
            ''' format, including those shared with AM0001P_f, are blanked on every call.
            ''' </summary>
            Friend Sub ClearAM0040P1(keepKeys As Boolean, clearAll As Boolean)
                ' As in ClearAM0001P1, keepKeys guards a single field and the empty clearAll tests
                ' change nothing.
                If (Not keepKeys) Then
                    If clearAll Then
                    End If
                    Utangards.ATKENN = 0D
                End If
                If clearAll Then
                End If
                ' For example, after an AM0001P load fills ATNAFN and ATKENN, calling
                ' ClearAM0040P1(True, False) keeps ATKENN as loaded but sets ATNAFN back to
                ' spaces. AM0001P1's view of that field is lost as well.
                Utangards.ATEIN2 = "  "
                Utangards.ATNANR = 0D
                Utangards.ATSVSK = "    "
                Utangards.ATSVPO = "    "
                Utangards.ATPONR = 0D
                Utangards.ATPOST = "                     "
                Utangards.ATNAFN = "                               "
                Utangards.ATEINK = " "
                Utangards.ATRANA = "                               "
                Utangards.ATUMBM = 0D
                Utangards.ATBREY = "        "
                Utangards.ATDANY = "        "
                Utangards.ATRFAN = "  "
                Utangards.ATKYN = " "
                Utangards.ATATH1 = "                     "
                Utangards.ATATH2 = "                "
            End Sub

        End Class

        ''' <summary>
        ''' Binds the AM0041L file to the same AM0040P1 format and the same seventeen Utangards
        ''' fields as AM0040P_f. It goes through a FileBuffers buffer type whose record is reached
        ''' as formatAM0040P1 instead of AM0040P1Format. Both classes therefore move data through
        ''' one set of fields, and whichever file was used last decides their values.
        ''' </summary>
        Public Class AM0041L_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Typed DataGate data set for AM0041L. It is Nothing until allocateBuffer assigns it.
            ''' </summary>
            Private buffer As FileBuffers.Utangards_AM0041L
            ''' <summary>
            ''' Although its name matches AM0040P_f.KeyAM0040P1, this is a different type, nested in
            ''' FileBuffers.Utangards_AM0041L, so key objects of the two classes cannot be swapped
            ''' for each other.
            ''' </summary>
            Public KeyAM0040P1 As FileBuffers.Utangards_AM0041L.AM0040P1.Key
            Public KezAM0040P1 As FileBuffers.Utangards_AM0041L.AM0040P1.Key
            ''' <summary>
            ''' Registers under the identifier "AM0041L", while the record format this class reads
            ''' and writes is still named AM0040P1.
            ''' </summary>
            Public Sub New(filename As String, name As String, maxWidth As Integer, picFormat As String, isFile As Boolean, maxRecords As Integer, genOptions As String, extName As String, fileSuffix As String, openForRelativeOnly As Boolean, isExternallyDescribed As Boolean, changeBufferAction As System.Action)
                MyBase.New("AM0041L", filename, name, maxWidth, picFormat, isFile, maxRecords, genOptions, extName, fileSuffix, openForRelativeOnly, isExternallyDescribed, changeBufferAction)
            End Sub

            ''' <summary>
            ''' Creates the buffer and both key objects and returns the buffer to the base class.
            ''' Each call replaces any earlier buffer and keys.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New FileBuffers.Utangards_AM0041L()
                KeyAM0040P1 = New FileBuffers.Utangards_AM0041L.AM0040P1.Key()
                KezAM0040P1 = New FileBuffers.Utangards_AM0041L.AM0040P1.Key()
                Return buffer
            End Function

            ''' <summary>
            ''' Uses the same column list and order as AM0040P_f.populateBuffer, so a record built
            ''' here from the same fields carries the same seventeen values as one built there.
            ''' </summary>
            Protected Overrides Sub populateBuffer(recordFormatName As String)
                Dim record = buffer.formatAM0040P1
                record.ATEIN2 = Utangards.ATEIN2
                record.ATNANR = Utangards.ATNANR
                record.ATKENN = Utangards.ATKENN
                record.ATSVSK = Utangards.ATSVSK
                record.ATSVPO = Utangards.ATSVPO
                record.ATPONR = Utangards.ATPONR
                record.ATPOST = Utangards.ATPOST
                record.ATNAFN = Utangards.ATNAFN
                record.ATEINK = Utangards.ATEINK
                record.ATRANA = Utangards.ATRANA
                record.ATUMBM = Utangards.ATUMBM
                record.ATBREY = Utangards.ATBREY
                record.ATDANY = Utangards.ATDANY
                record.ATRFAN = Utangards.ATRFAN
                record.ATKYN = Utangards.ATKYN
                record.ATATH1 = Utangards.ATATH1
                record.ATATH2 = Utangards.ATATH2
            End Sub

            ''' <summary>
            ''' Filters by name exactly as the other populateBufferWithFields overrides do, over the
            ''' same seventeen AM0040P1 names. The names are upper-cased in place before matching.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.formatAM0040P1
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                If Array.IndexOf(fieldList, "ATEIN2") >= 0 Then
                    record.ATEIN2 = Utangards.ATEIN2
                End If
                If Array.IndexOf(fieldList, "ATNANR") >= 0 Then
                    record.ATNANR = Utangards.ATNANR
                End If
                If Array.IndexOf(fieldList, "ATKENN") >= 0 Then
                    record.ATKENN = Utangards.ATKENN
                End If
                If Array.IndexOf(fieldList, "ATSVSK") >= 0 Then
                    record.ATSVSK = Utangards.ATSVSK
                End If
                If Array.IndexOf(fieldList, "ATSVPO") >= 0 Then
                    record.ATSVPO = Utangards.ATSVPO
                End If
                If Array.IndexOf(fieldList, "ATPONR") >= 0 Then
                    record.ATPONR = Utangards.ATPONR
                End If
                If Array.IndexOf(fieldList, "ATPOST") >= 0 Then
                    record.ATPOST = Utangards.ATPOST
                End If
                If Array.IndexOf(fieldList, "ATNAFN") >= 0 Then
                    record.ATNAFN = Utangards.ATNAFN
                End If
                If Array.IndexOf(fieldList, "ATEINK") >= 0 Then
                    record.ATEINK = Utangards.ATEINK
                End If
                If Array.IndexOf(fieldList, "ATRANA") >= 0 Then
                    record.ATRANA = Utangards.ATRANA
                End If
                If Array.IndexOf(fieldList, "ATUMBM") >= 0 Then
                    record.ATUMBM = Utangards.ATUMBM
                End If
                If Array.IndexOf(fieldList, "ATBREY") >= 0 Then
                    record.ATBREY = Utangards.ATBREY
                End If
                If Array.IndexOf(fieldList, "ATDANY") >= 0 Then
                    record.ATDANY = Utangards.ATDANY
                End If
                If Array.IndexOf(fieldList, "ATRFAN") >= 0 Then
                    record.ATRFAN = Utangards.ATRFAN
                End If
                If Array.IndexOf(fieldList, "ATKYN") >= 0 Then
                    record.ATKYN = Utangards.ATKYN
                End If
                If Array.IndexOf(fieldList, "ATATH1") >= 0 Then
                    record.ATATH1 = Utangards.ATATH1
                End If
                If Array.IndexOf(fieldList, "ATATH2") >= 0 Then
                    record.ATATH2 = Utangards.ATATH2
                End If
            End Sub

            ''' <summary>
            ''' Mirrors AM0040P_f.populateFields. After a load through either class, all seventeen
            ''' shared fields hold that file's record.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.formatAM0040P1
                Utangards.ATEIN2 = record.ATEIN2
                Utangards.ATNANR = record.ATNANR
                Utangards.ATKENN = record.ATKENN
                Utangards.ATSVSK = record.ATSVSK
                Utangards.ATSVPO = record.ATSVPO
                Utangards.ATPONR = record.ATPONR
                Utangards.ATPOST = record.ATPOST
                Utangards.ATNAFN = record.ATNAFN
                Utangards.ATEINK = record.ATEINK
                Utangards.ATRANA = record.ATRANA
                Utangards.ATUMBM = record.ATUMBM
                Utangards.ATBREY = record.ATBREY
                Utangards.ATDANY = record.ATDANY
                Utangards.ATRFAN = record.ATRFAN
                Utangards.ATKYN = record.ATKYN
                Utangards.ATATH1 = record.ATATH1
                Utangards.ATATH2 = record.ATATH2
            End Sub

            ''' <summary>
            ''' Here ATRANA, not ATKENN, is the field kept when keepKeys is True, and ATKENN
            ''' is zeroed on every call. With keepKeys True, ATRANA keeps its current value
            ''' while ATKENN becomes 0. With False, both are blanked.
            ''' </summary>
            Friend Sub ClearAM0040P1(keepKeys As Boolean, clearAll As Boolean)
                ' The field that keepKeys protects here differs from the one protected in
                ' AM0040P_f's method of the same name. With keepKeys True, calling this method and
                ' then AM0040P_f.ClearAM0040P1 leaves ATKENN at 0 and ATRANA as spaces, because
                ' each method clears the field the other keeps.
                If (Not keepKeys) Then
                    If clearAll Then
                    End If
                    Utangards.ATRANA = "                               "
                End If
                If clearAll Then
                End If
                ' clearAll still has no effect, and the remaining AM0040P1 fields are reset on
                ' every call.
                Utangards.ATEIN2 = "  "
                Utangards.ATNANR = 0D
                Utangards.ATKENN = 0D
                Utangards.ATSVSK = "    "
                Utangards.ATSVPO = "    "
                Utangards.ATPONR = 0D
                Utangards.ATPOST = "                     "
                Utangards.ATNAFN = "                               "
                Utangards.ATEINK = " "
                Utangards.ATUMBM = 0D
                Utangards.ATBREY = "        "
                Utangards.ATDANY = "        "
                Utangards.ATRFAN = "  "
                Utangards.ATKYN = " "
                Utangards.ATATH1 = "                     "
                Utangards.ATATH2 = "                "
            End Sub

        End Class

        ''' <summary>
        ''' Binds the three-column AM0004P1 format to the Utangards fields ASSVNR, ASSVFE and
        ''' ASSVTG. None of these names appear in the other formats shown, so loading or clearing
        ''' this file leaves the AT fields alone.
        ''' </summary>
        Public Class AM0004P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Typed DataGate data set whose record is reached as formatAM0004P1. It is Nothing
            ''' until allocateBuffer runs.
            ''' </summary>
            Private buffer As FileBuffers.Utangards_AM0004P
            Public KeyAM0004P1 As FileBuffers.Utangards_AM0004P.AM0004P1.Key
            Public KezAM0004P1 As FileBuffers.Utangards_AM0004P.AM0004P1.Key
            ''' <summary>
            ''' Registers under the literal identifier "AM0004P" and forwards every other argument
            ''' unchanged.
            ''' </summary>
            Public Sub New(filename As String, name As String, maxWidth As Integer, picFormat As String, isFile As Boolean, maxRecords As Integer, genOptions As String, extName As String, fileSuffix As String, openForRelativeOnly As Boolean, isExternallyDescribed As Boolean, changeBufferAction As System.Action)
                MyBase.New("AM0004P", filename, name, maxWidth, picFormat, isFile, maxRecords, genOptions, extName, fileSuffix, openForRelativeOnly, isExternallyDescribed, changeBufferAction)
            End Sub

            ''' <summary>
            ''' Creates the buffer and both key objects, discarding any earlier ones, and returns
            ''' the buffer to the base class.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New FileBuffers.Utangards_AM0004P()
                KeyAM0004P1 = New FileBuffers.Utangards_AM0004P.AM0004P1.Key()
                KezAM0004P1 = New FileBuffers.Utangards_AM0004P.AM0004P1.Key()
                Return buffer
            End Function

            ''' <summary>
            ''' Writes all three columns, whatever recordFormatName holds.
            ''' </summary>
            Protected Overrides Sub populateBuffer(recordFormatName As String)
                Dim record = buffer.formatAM0004P1
                record.ASSVNR = Utangards.ASSVNR
                record.ASSVFE = Utangards.ASSVFE
                record.ASSVTG = Utangards.ASSVTG
            End Sub

            ''' <summary>
            ''' Upper-cases the names in place and then copies the listed columns. With fieldList
            ''' {"assvfe", "ASSVTG"}, only ASSVFE and ASSVTG are copied, and ASSVNR keeps its buffer
            ''' value.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.formatAM0004P1
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                If Array.IndexOf(fieldList, "ASSVNR") >= 0 Then
                    record.ASSVNR = Utangards.ASSVNR
                End If
                If Array.IndexOf(fieldList, "ASSVFE") >= 0 Then
                    record.ASSVFE = Utangards.ASSVFE
                End If
                If Array.IndexOf(fieldList, "ASSVTG") >= 0 Then
                    record.ASSVTG = Utangards.ASSVTG
                End If
            End Sub

            ''' <summary>
            ''' Copies all three columns back into the Utangards fields, overwriting any values set
            ''' since the last load or clear.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.formatAM0004P1
                Utangards.ASSVNR = record.ASSVNR
                Utangards.ASSVFE = record.ASSVFE
                Utangards.ASSVTG = record.ASSVTG
            End Sub

            ''' <summary>
            ''' ASSVNR is reset only when keepKeys is False. ASSVFE and ASSVTG are reset on
            ''' every call.
            ''' </summary>
            Friend Sub ClearAM0004P1(keepKeys As Boolean, clearAll As Boolean)
                ' ASSVNR, the one field guarded by keepKeys, is reset to spaces rather than to 0D.
                ' The clearAll tests again change nothing.
                If (Not keepKeys) Then
                    If clearAll Then
                    End If
                    Utangards.ASSVNR = "    "
                End If
                If clearAll Then
                End If
                ' ASSVFE and ASSVTG are blanked on every call, so ClearAM0004P1(True, False) keeps
                ' only ASSVNR.
                Utangards.ASSVFE = "                              "
                Utangards.ASSVTG = "                              "
            End Sub

        End Class

        ''' <summary>
        ''' Binds the AM0005P1 format to APPONR, APPOST and APUMBO. Its record is reached through
        ''' AM0005P1Table instead of a format accessor.
        ''' </summary>
        Public Class AM0005P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Typed DataGate data set for AM0005P. It is Nothing until allocateBuffer assigns it.
            ''' </summary>
            Private buffer As FileBuffers.Utangards_AM0005P
            Public KeyAM0005P1 As FileBuffers.Utangards_AM0005P.AM0005P1.Key
            Public KezAM0005P1 As FileBuffers.Utangards_AM0005P.AM0005P1.Key
            ''' <summary>
            ''' Registers under the literal identifier "AM0005P" and forwards every other argument
            ''' unchanged.
            ''' </summary>
            Public Sub New(filename As String, name As String, maxWidth As Integer, picFormat As String, isFile As Boolean, maxRecords As Integer, genOptions As String, extName As String, fileSuffix As String, openForRelativeOnly As Boolean, isExternallyDescribed As Boolean, changeBufferAction As System.Action)
                MyBase.New("AM0005P", filename, name, maxWidth, picFormat, isFile, maxRecords, genOptions, extName, fileSuffix, openForRelativeOnly, isExternallyDescribed, changeBufferAction)
            End Sub

            ''' <summary>
            ''' Creates the buffer and both key objects, replacing any earlier ones, and returns the
            ''' buffer to the base class.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New FileBuffers.Utangards_AM0005P()
                KeyAM0005P1 = New FileBuffers.Utangards_AM0005P.AM0005P1.Key()
                KezAM0005P1 = New FileBuffers.Utangards_AM0005P.AM0005P1.Key()
                Return buffer
            End Function

            ''' <summary>
            ''' Writes all three columns to the record, whatever recordFormatName holds.
            ''' </summary>
            Protected Overrides Sub populateBuffer(recordFormatName As String)
                Dim record = buffer.AM0005P1Table
                record.APPONR = Utangards.APPONR
                record.APPOST = Utangards.APPOST
                record.APUMBO = Utangards.APUMBO
            End Sub

            ''' <summary>
            ''' Upper-cases the names in place, then copies only the listed columns. With fieldList
            ''' {"apumbo"}, only APUMBO is copied, and APPONR and APPOST keep their buffer values.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.AM0005P1Table
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                If Array.IndexOf(fieldList, "APPONR") >= 0 Then
                    record.APPONR = Utangards.APPONR
                End If
                If Array.IndexOf(fieldList, "APPOST") >= 0 Then
                    record.APPOST = Utangards.APPOST
                End If
                If Array.IndexOf(fieldList, "APUMBO") >= 0 Then
                    record.APUMBO = Utangards.APUMBO
                End If
            End Sub

            ''' <summary>
            ''' Loads all three columns into the Utangards fields.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.AM0005P1Table
                Utangards.APPONR = record.APPONR
                Utangards.APPOST = record.APPOST
                Utangards.APUMBO = record.APUMBO
            End Sub

            ''' <summary>
            ''' APPONR is reset only when keepKeys is False. APPOST and APUMBO are reset on
            ''' every call.
            ''' </summary>
            Friend Sub ClearAM0005P1(keepKeys As Boolean, clearAll As Boolean)
                ' Only APPONR depends on keepKeys, and it is zeroed because it is numeric. The
                ' clearAll tests alter nothing.
                If (Not keepKeys) Then
                    If clearAll Then
                    End If
                    Utangards.APPONR = 0D
                End If
                If clearAll Then
                End If
                ' APPOST becomes spaces and APUMBO becomes 0D on every call, so
                ' ClearAM0005P1(True, True) and ClearAM0005P1(True, False) give the same result.
                Utangards.APPOST = "                     "
                Utangards.APUMBO = 0D
            End Sub

        End Class

        Partial Public Class AM0006P_f
            Inherits ASNA.VisualRPG.Runtime.DBFile

            ''' <summary>
            ''' Typed DataGate data set for the AM0006P1 format, whose record is reached as
            ''' AM0006P1Table and covers only ARIFKO and ARFANG. No other format shown uses these
            ''' fields. The buffer is Nothing until allocateBuffer assigns it.
            ''' </summary>
            Private buffer As FileBuffers.Utangards_AM0006P
            Public KeyAM0006P1 As FileBuffers.Utangards_AM0006P.AM0006P1.Key
            Public KezAM0006P1 As FileBuffers.Utangards_AM0006P.AM0006P1.Key
            ''' <summary>
            ''' Registers under the literal identifier "AM0006P" and forwards every other argument
            ''' unchanged.
            ''' </summary>
            Public Sub New(filename As String, name As String, maxWidth As Integer, picFormat As String, isFile As Boolean, maxRecords As Integer, genOptions As String, extName As String, fileSuffix As String, openForRelativeOnly As Boolean, isExternallyDescribed As Boolean, changeBufferAction As System.Action)
                MyBase.New("AM0006P", filename, name, maxWidth, picFormat, isFile, maxRecords, genOptions, extName, fileSuffix, openForRelativeOnly, isExternallyDescribed, changeBufferAction)
            End Sub

            ''' <summary>
            ''' Creates the buffer and both key objects, replacing any earlier ones, and returns the
            ''' buffer to the base class.
            ''' </summary>
            Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
                buffer = New FileBuffers.Utangards_AM0006P()
                KeyAM0006P1 = New FileBuffers.Utangards_AM0006P.AM0006P1.Key()
                KezAM0006P1 = New FileBuffers.Utangards_AM0006P.AM0006P1.Key()
                Return buffer
            End Function

            ''' <summary>
            ''' Writes both columns to the record, whatever recordFormatName holds.
            ''' </summary>
            Protected Overrides Sub populateBuffer(recordFormatName As String)
                Dim record = buffer.AM0006P1Table
                record.ARIFKO = Utangards.ARIFKO
                record.ARFANG = Utangards.ARFANG
            End Sub

            ''' <summary>
            ''' Upper-cases the names in place, then copies only the listed columns. With fieldList
            ''' {"Arfang"}, only ARFANG is written, and ARIFKO keeps its buffer value.
            ''' </summary>
            Protected Overrides Sub populateBufferWithFields(recordFormatName As String, fieldList As String())
                Dim record = buffer.AM0006P1Table
                Dim i As Integer
                Dim fieldCount = fieldList.Length
                Do
                    fieldList(i) = fieldList(i).ToUpper()
                    i = i + 1
                Loop While i < fieldCount
                If Array.IndexOf(fieldList, "ARIFKO") >= 0 Then
                    record.ARIFKO = Utangards.ARIFKO
                End If
                If Array.IndexOf(fieldList, "ARFANG") >= 0 Then
                    record.ARFANG = Utangards.ARFANG
                End If
            End Sub

            ''' <summary>
            ''' Copies both columns back into the Utangards fields.
            ''' </summary>
            Protected Overrides Sub populateFields()
                Dim record = buffer.AM0006P1Table
                Utangards.ARIFKO = record.ARIFKO
                Utangards.ARFANG = record.ARFANG
            End Sub

        End Class

    End Class

End Namespace
