' Copies record data between program variables and ASNA DataGate dataset buffers for several
' database files, with one nested DBFile class per file. In the classes that define it,
' allocateBuffer creates the buffer and two key objects and hands the buffer to the base class.
' populateBuffer copies every variable into the buffer's record format, populateBufferWithFields
' copies only the named ones, and populateFields copies the buffer back into the variables. The
' Clear routines reset key fields unless told not to, then always reset the non-key fields.
' allocateBuffer must run before any populate call, because those read the private buffer field.
Imports ASNA.VisualRPG.Runtime

Imports AM0001FyrBuffer = FileBuffers.Horfinna_AM0001Fyr
Imports AM0003PBuffer = FileBuffers.Horfinna_AM0003P
Imports AM0004PBuffer = FileBuffers.Horfinna_AM0004P
Imports AM0005PBuffer = FileBuffers.Horfinna_AM0005P
Imports AM0008PBuffer = FileBuffers.Horfinna_AM0008P
Imports AM0016PBuffer = FileBuffers.Horfinna_AM0016P

Namespace BrinoRen
Partial Public Class Horfinna
   Inherits System.Windows.Forms.Form

   Partial Public Class AM0001L_f
      Inherits DBFile

      ''' <summary>
      ''' Resets the unprefixed AT variables, while AM0001Fyr_f's routine of the same name resets
      ''' the F_-prefixed copies. Both flags default to False, so a bare call resets every field.
      ''' For example, ClearAM0001P1(True) keeps the six key values ATFJSK, ATEINK, ATFART, ATFMAN,
      ''' ATFDAG and ATKENN and resets the other 33 fields.
      ''' </summary>
      Friend Sub ClearAM0001P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         ' Numeric keys go to zero and the one character key, ATEINK, goes to a single space, not
         ' an empty string.
         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            ATFJSK = 0
            ATEINK = " "
            ATFART = 0
            ATFMAN = 0
            ATFDAG = 0
            ATKENN = 0
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         ATNAFN = "                               "
         ATRANA = "                               "
         ATHEIM = "                     "
         ATHEIT = "                     "
         ' Numeric fields become zero and character fields become runs of spaces, one run per
         ' field at its own width; these assignments run whatever either flag says.
         ATPONR = 0
         ATKYN = " "
         ATHJU = " "
         ATMAKI = 0
         ATUMBM = 0
         ATSOKN = "   "
         ATBANN = " "
         ATKEVI = 0
         ATBTIL = "                               "
         ATAFDR = "    "
         ATDAGS = 0
         ATSVFE = "    "
         ATREKF = " "
         ATREK2 = "  "
         ATSEMI = "                "
         ATPOHO = 0
         ATPOPO = 0
         ATSVF2 = "    "
         ATSVF3 = "    "
         ATAVGR = 0
         ATISAT = "     "
         ATVASK = "          "
         ATDABR = 0
         ATADSE = "            "
         ATSILO = "            "
         ATL112 = "            "
         ATNYSK = 0
         ATNYRA = " "
         ATKDAG = 0
      End Sub
   End Class
   ''' <summary>
   ''' Binds the "AM0001Fyr" format to its DataGate buffer. Its program-side values are the
   ''' F_-prefixed variables, so its copy routines, its clear routine and the names it matches in
   ''' populateBufferWithFields all use the F_ form.
   ''' </summary>
   Public Class AM0001Fyr_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0001FyrBuffer

      ' Key fields
      Public KeyAM0001P1 As AM0001FyrBuffer.AM0001P1.Key

      ''' <summary>
      ''' A second key object of the same type as KeyAM0001P1. Each allocateBuffer call replaces
      ''' both with new, separate instances, so references taken before a reallocation point to the
      ''' old objects.
      ''' </summary>
      Public KezAM0001P1 As AM0001FyrBuffer.AM0001P1.Key

      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' Passes the fixed format name first, then every constructor argument unchanged and in
         ' the same order.
         MyBase.New("AM0001Fyr", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' Stores the new dataset in the private field and also returns it, so the base class and the
      ''' populate methods below work on the same object; before this runs, buffer is Nothing and
      ''' any With buffer block throws NullReferenceException.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0001FyrBuffer
         KeyAM0001P1 = New AM0001FyrBuffer.AM0001P1.Key
         KezAM0001P1 = New AM0001FyrBuffer.AM0001P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies all 39 F_ variables into the AM0001P1 record format whatever fieldList holds. The
      ''' order follows the format layout, not the key grouping used by ClearAM0001P1.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
         With buffer.AM0001P1Format
            .ATEINK = F_ATEINK
            .ATKENN = F_ATKENN
            .ATNAFN = F_ATNAFN
            .ATRANA = F_ATRANA
            .ATHEIM = F_ATHEIM
            .ATHEIT = F_ATHEIT
            .ATPONR = F_ATPONR
            .ATFDAG = F_ATFDAG
            .ATFMAN = F_ATFMAN
            .ATFART = F_ATFART
            .ATKYN = F_ATKYN
            .ATFJSK = F_ATFJSK
            .ATHJU = F_ATHJU
            .ATMAKI = F_ATMAKI
            .ATUMBM = F_ATUMBM
            .ATSOKN = F_ATSOKN
            .ATBANN = F_ATBANN
            .ATKEVI = F_ATKEVI
            .ATBTIL = F_ATBTIL
            .ATAFDR = F_ATAFDR
            .ATDAGS = F_ATDAGS
            .ATSVFE = F_ATSVFE
            .ATREKF = F_ATREKF
            .ATREK2 = F_ATREK2
            .ATSEMI = F_ATSEMI
            .ATPOHO = F_ATPOHO
            .ATPOPO = F_ATPOPO
            .ATSVF2 = F_ATSVF2
            .ATSVF3 = F_ATSVF3
            .ATAVGR = F_ATAVGR
            .ATISAT = F_ATISAT
            .ATVASK = F_ATVASK
            .ATDABR = F_ATDABR
            .ATADSE = F_ATADSE
            .ATSILO = F_ATSILO
            .ATL112 = F_ATL112
            .ATNYSK = F_ATNYSK
            .ATNYRA = F_ATNYRA
            .ATKDAG = F_ATKDAG
         End With
      End Sub

      ' fieldNames is an array of field names.
      Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fieldNames() As String)

         ' Only buffer fields whose F_ name appears in fieldNames are overwritten; every other
         ' buffer field keeps whatever value it already held.
         With buffer.AM0001P1Format
            ' The Do…Loop While body runs before its test, so i goes from 0 to Length-1. For a
            ' two-name array it handles index 0, tests 0 < 1, handles index 1, then tests 1 < 1
            ' and stops. An empty array still makes one pass and fails on fieldNames(0), and a
            ' Nothing element fails on ToUpper.
            Dim i As Int32 = -1
            Do
               i = i + 1
               ' Uppercases in place, so the caller's own array comes back changed. This makes the
               ' match below case-insensitive for the caller while IndexOf itself compares
               ' exactly.
               fieldNames(i) = fieldNames(i).ToUpper()
            Loop While (i < fieldNames.Length - 1)

            ' Names must carry the F_ prefix. For example, {"f_atnafn", "F_ATKENN"} becomes
            ' {"F_ATNAFN", "F_ATKENN"}, so only .ATNAFN and .ATKENN are set. Plain "ATNAFN"
            ' matches nothing, and a name listed twice only repeats the same assignment.
            If Not (System.Array.IndexOf(fieldNames, "F_ATEINK") < 0) Then
               .ATEINK = F_ATEINK
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATKENN") < 0) Then
               .ATKENN = F_ATKENN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATNAFN") < 0) Then
               .ATNAFN = F_ATNAFN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATRANA") < 0) Then
               .ATRANA = F_ATRANA
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATHEIM") < 0) Then
               .ATHEIM = F_ATHEIM
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATHEIT") < 0) Then
               .ATHEIT = F_ATHEIT
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATPONR") < 0) Then
               .ATPONR = F_ATPONR
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATFDAG") < 0) Then
               .ATFDAG = F_ATFDAG
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATFMAN") < 0) Then
               .ATFMAN = F_ATFMAN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATFART") < 0) Then
               .ATFART = F_ATFART
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATKYN") < 0) Then
               .ATKYN = F_ATKYN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATFJSK") < 0) Then
               .ATFJSK = F_ATFJSK
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATHJU") < 0) Then
               .ATHJU = F_ATHJU
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATMAKI") < 0) Then
               .ATMAKI = F_ATMAKI
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATUMBM") < 0) Then
               .ATUMBM = F_ATUMBM
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSOKN") < 0) Then
               .ATSOKN = F_ATSOKN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATBANN") < 0) Then
               .ATBANN = F_ATBANN
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATKEVI") < 0) Then
               .ATKEVI = F_ATKEVI
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATBTIL") < 0) Then
               .ATBTIL = F_ATBTIL
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATAFDR") < 0) Then
               .ATAFDR = F_ATAFDR
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATDAGS") < 0) Then
               .ATDAGS = F_ATDAGS
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSVFE") < 0) Then
               .ATSVFE = F_ATSVFE
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATREKF") < 0) Then
               .ATREKF = F_ATREKF
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATREK2") < 0) Then
               .ATREK2 = F_ATREK2
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSEMI") < 0) Then
               .ATSEMI = F_ATSEMI
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATPOHO") < 0) Then
               .ATPOHO = F_ATPOHO
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATPOPO") < 0) Then
               .ATPOPO = F_ATPOPO
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSVF2") < 0) Then
               .ATSVF2 = F_ATSVF2
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSVF3") < 0) Then
               .ATSVF3 = F_ATSVF3
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATAVGR") < 0) Then
               .ATAVGR = F_ATAVGR
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATISAT") < 0) Then
               .ATISAT = F_ATISAT
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATVASK") < 0) Then
               .ATVASK = F_ATVASK
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATDABR") < 0) Then
               .ATDABR = F_ATDABR
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATADSE") < 0) Then
               .ATADSE = F_ATADSE
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATSILO") < 0) Then
               .ATSILO = F_ATSILO
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATL112") < 0) Then
               .ATL112 = F_ATL112
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATNYSK") < 0) Then
               .ATNYSK = F_ATNYSK
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATNYRA") < 0) Then
               .ATNYRA = F_ATNYRA
            End If
            If Not (System.Array.IndexOf(fieldNames, "F_ATKDAG") < 0) Then
               .ATKDAG = F_ATKDAG
            End If
         End With
      End Sub

      ''' <summary>
      ''' The reverse of populateBuffer: it overwrites all 39 F_ variables with the buffer's current
      ''' values, so any unsaved edits to those variables are lost.
      ''' </summary>
      Protected Overrides Sub populateFields()

         ' Set class fields to corresponding buffer fields
         With buffer.AM0001P1Format
            F_ATEINK = .ATEINK
            F_ATKENN = .ATKENN
            F_ATNAFN = .ATNAFN
            F_ATRANA = .ATRANA
            F_ATHEIM = .ATHEIM
            F_ATHEIT = .ATHEIT
            F_ATPONR = .ATPONR
            F_ATFDAG = .ATFDAG
            F_ATFMAN = .ATFMAN
            F_ATFART = .ATFART
            F_ATKYN = .ATKYN
            F_ATFJSK = .ATFJSK
            F_ATHJU = .ATHJU
            F_ATMAKI = .ATMAKI
            F_ATUMBM = .ATUMBM
            F_ATSOKN = .ATSOKN
            F_ATBANN = .ATBANN
            F_ATKEVI = .ATKEVI
            F_ATBTIL = .ATBTIL
            F_ATAFDR = .ATAFDR
            F_ATDAGS = .ATDAGS
            F_ATSVFE = .ATSVFE
            F_ATREKF = .ATREKF
            F_ATREK2 = .ATREK2
            F_ATSEMI = .ATSEMI
            F_ATPOHO = .ATPOHO
            F_ATPOPO = .ATPOPO
            F_ATSVF2 = .ATSVF2
            F_ATSVF3 = .ATSVF3
            F_ATAVGR = .ATAVGR
            F_ATISAT = .ATISAT
            F_ATVASK = .ATVASK
            F_ATDABR = .ATDABR
            F_ATADSE = .ATADSE
            F_ATSILO = .ATSILO
            F_ATL112 = .ATL112
            F_ATNYSK = .ATNYSK
            F_ATNYRA = .ATNYRA
            F_ATKDAG = .ATKDAG
         End With
      End Sub

      ''' <summary>
      ''' Same flag handling and reset values as AM0001L_f.ClearAM0001P1, applied to the F_
      ''' variables that this class copies to and from its buffer.
      ''' </summary>
      Friend Sub ClearAM0001P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         ' Six key fields: five numeric ones set to zero, and F_ATEINK set to one space.
         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            F_ATFJSK = 0
            F_ATEINK = " "
            F_ATFART = 0
            F_ATFMAN = 0
            F_ATFDAG = 0
            F_ATKENN = 0
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         F_ATNAFN = "                               "
         ' Non-key character fields become space runs and numeric ones become zero, whichever
         ' flags are passed.
         F_ATRANA = "                               "
         F_ATHEIM = "                     "
         F_ATHEIT = "                     "
         F_ATPONR = 0
         F_ATKYN = " "
         F_ATHJU = " "
         F_ATMAKI = 0
         F_ATUMBM = 0
         F_ATSOKN = "   "
         F_ATBANN = " "
         F_ATKEVI = 0
         F_ATBTIL = "                               "
         F_ATAFDR = "    "
         F_ATDAGS = 0
         F_ATSVFE = "    "
         F_ATREKF = " "
         F_ATREK2 = "  "
         F_ATSEMI = "                "
         F_ATPOHO = 0
         F_ATPOPO = 0
         F_ATSVF2 = "    "
         F_ATSVF3 = "    "
         F_ATAVGR = 0
         F_ATISAT = "     "
         F_ATVASK = "          "
         F_ATDABR = 0
         F_ATADSE = "            "
         F_ATSILO = "            "
         F_ATL112 = "            "
         F_ATNYSK = 0
         F_ATNYRA = " "
         F_ATKDAG = 0
      End Sub
   End Class
   ''' <summary>
   ''' Same structure as AM0001Fyr_f, but its program variables are unprefixed (ATISNR, ATISLY), so
   ''' populateBufferWithFields matches the bare names.
   ''' </summary>
   Public Class AM0003P_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0003PBuffer

      ' Key fields
      Public KeyAM0003P1 As AM0003PBuffer.AM0003P1.Key

      ''' <summary>
      ''' Rebuilt together with KeyAM0003P1 on each allocateBuffer call.
      ''' </summary>
      Public KezAM0003P1 As AM0003PBuffer.AM0003P1.Key

      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' Passes the "AM0003P" format name and every constructor argument unchanged.
         MyBase.New("AM0003P", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' Keeps the dataset in the private field the populate methods read, and returns that same
      ''' instance to the base class.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0003PBuffer
         KeyAM0003P1 = New AM0003PBuffer.AM0003P1.Key
         KezAM0003P1 = New AM0003PBuffer.AM0003P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies both variables into the AM0003P1 format; fieldList does not change what gets
      ''' copied.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
         With buffer.AM0003P1Format
            .ATISNR = ATISNR
            .ATISLY = ATISLY
         End With
      End Sub

      ' fieldNames is an array of field names.
      Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fieldNames() As String)

         ' Same uppercase-then-match scheme as AM0001Fyr_f: it mutates the caller's array, needs
         ' at least one element, and leaves unlisted buffer fields untouched.
         With buffer.AM0003P1Format
            Dim i As Int32 = -1
            Do
               i = i + 1
               fieldNames(i) = fieldNames(i).ToUpper()
            Loop While (i < fieldNames.Length - 1)

            ' Matches the bare names, so "atisnr" in any case selects .ATISNR, while "F_ATISNR"
            ' selects nothing.
            If Not (System.Array.IndexOf(fieldNames, "ATISNR") < 0) Then
               .ATISNR = ATISNR
            End If
            If Not (System.Array.IndexOf(fieldNames, "ATISLY") < 0) Then
               .ATISLY = ATISLY
            End If
         End With
      End Sub

      ''' <summary>
      ''' Overwrites ATISNR and ATISLY from the buffer.
      ''' </summary>
      Protected Overrides Sub populateFields()

         ' Set class fields to corresponding buffer fields
         With buffer.AM0003P1Format
            ATISNR = .ATISNR
            ATISLY = .ATISLY
         End With
      End Sub

      ''' <summary>
      ''' With both flags False, the key ATISNR and the field ATISLY both become spaces; passing
      ''' True for NoKeyFields leaves ATISNR unchanged.
      ''' </summary>
      Friend Sub ClearAM0003P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            ATISNR = "     "
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         ATISLY = "                               "
      End Sub
   End Class
   ''' <summary>
   ''' Maps the "AM0004P" format: ASSVNR is the key field and ASSVFE and ASSVTG are data fields, all
   ''' held in unprefixed variables.
   ''' </summary>
   Public Class AM0004P_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0004PBuffer

      ' Key fields
      Public KeyAM0004P1 As AM0004PBuffer.AM0004P1.Key

      ''' <summary>
      ''' Replaced together with KeyAM0004P1 whenever allocateBuffer runs.
      ''' </summary>
      Public KezAM0004P1 As AM0004PBuffer.AM0004P1.Key

      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' Passes the fixed format name, then the caller's arguments unchanged.
         MyBase.New("AM0004P", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' The buffer returned here is the same object that populateBuffer and populateFields later
      ''' read and write.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0004PBuffer
         KeyAM0004P1 = New AM0004PBuffer.AM0004P1.Key
         KezAM0004P1 = New AM0004PBuffer.AM0004P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies all three variables into the record format; fieldList does not change what gets
      ''' copied.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
         With buffer.AM0004P1Format
            .ASSVNR = ASSVNR
            .ASSVFE = ASSVFE
            .ASSVTG = ASSVTG
         End With
      End Sub

      ' fieldNames is an array of field names.
      Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fieldNames() As String)

         ' Uppercases the caller's array in place, then copies only the listed fields; an empty
         ' array fails on its first pass.
         With buffer.AM0004P1Format
            Dim i As Int32 = -1
            Do
               i = i + 1
               fieldNames(i) = fieldNames(i).ToUpper()
            Loop While (i < fieldNames.Length - 1)

            ' For example, {"assvtg"} becomes {"ASSVTG"}, so only .ASSVTG is written and .ASSVNR
            ' and .ASSVFE keep their earlier values.
            If Not (System.Array.IndexOf(fieldNames, "ASSVNR") < 0) Then
               .ASSVNR = ASSVNR
            End If
            If Not (System.Array.IndexOf(fieldNames, "ASSVFE") < 0) Then
               .ASSVFE = ASSVFE
            End If
            If Not (System.Array.IndexOf(fieldNames, "ASSVTG") < 0) Then
               .ASSVTG = ASSVTG
            End If
         End With
      End Sub

      ''' <summary>
      ''' Overwrites the three variables from the buffer's current record.
      ''' </summary>
      Protected Overrides Sub populateFields()

         ' Set class fields to corresponding buffer fields
         With buffer.AM0004P1Format
            ASSVNR = .ASSVNR
            ASSVFE = .ASSVFE
            ASSVTG = .ASSVTG
         End With
      End Sub

      ''' <summary>
      ''' NoKeyFields controls only ASSVNR; the two data fields are always reset to spaces.
      ''' </summary>
      Friend Sub ClearAM0004P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            ASSVNR = "    "
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         ASSVFE = "                              "
         ASSVTG = "                              "
      End Sub
   End Class
   ''' <summary>
   ''' Maps the "AM0005P" format, with a numeric key APPONR, a character field APPOST and a numeric
   ''' field APUMBO.
   ''' </summary>
   Public Class AM0005P_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0005PBuffer

      ' Key fields
      Public KeyAM0005P1 As AM0005PBuffer.AM0005P1.Key

      ''' <summary>
      ''' Replaced together with KeyAM0005P1 on each allocateBuffer call.
      ''' </summary>
      Public KezAM0005P1 As AM0005PBuffer.AM0005P1.Key

      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' Passes the "AM0005P" format name, then every argument unchanged.
         MyBase.New("AM0005P", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' Shares one dataset between the base class and this class's populate methods.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0005PBuffer
         KeyAM0005P1 = New AM0005PBuffer.AM0005P1.Key
         KezAM0005P1 = New AM0005PBuffer.AM0005P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies all three variables into the AM0005P1 format.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
         With buffer.AM0005P1Format
            .APPONR = APPONR
            .APPOST = APPOST
            .APUMBO = APUMBO
         End With
      End Sub

      ' fieldNames is an array of field names.
      Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fieldNames() As String)

         ' In-place uppercase, then a selective copy; unlisted buffer fields keep their values.
         With buffer.AM0005P1Format
            Dim i As Int32 = -1
            Do
               i = i + 1
               fieldNames(i) = fieldNames(i).ToUpper()
            Loop While (i < fieldNames.Length - 1)

            ' Only the exact uppercase names APPONR, APPOST and APUMBO select fields.
            If Not (System.Array.IndexOf(fieldNames, "APPONR") < 0) Then
               .APPONR = APPONR
            End If
            If Not (System.Array.IndexOf(fieldNames, "APPOST") < 0) Then
               .APPOST = APPOST
            End If
            If Not (System.Array.IndexOf(fieldNames, "APUMBO") < 0) Then
               .APUMBO = APUMBO
            End If
         End With
      End Sub

      ''' <summary>
      ''' Overwrites the three variables from the buffer.
      ''' </summary>
      Protected Overrides Sub populateFields()

         ' Set class fields to corresponding buffer fields
         With buffer.AM0005P1Format
            APPONR = .APPONR
            APPOST = .APPOST
            APUMBO = .APUMBO
         End With
      End Sub

      ''' <summary>
      ''' The key resets to zero only when NoKeyFields is False; APPOST becomes spaces and APUMBO
      ''' becomes zero on every call.
      ''' </summary>
      Friend Sub ClearAM0005P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            APPONR = 0
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         APPOST = "                     "
         APUMBO = 0
      End Sub
   End Class
   ''' <summary>
   ''' Maps the "AM0008P" format, which has five numeric key fields and three character data fields.
   ''' </summary>
   Public Class AM0008P_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0008PBuffer

      ' Key fields
      Public KeyAM0008P1 As AM0008PBuffer.AM0008P1.Key

      ''' <summary>
      ''' Replaced together with KeyAM0008P1 whenever allocateBuffer runs.
      ''' </summary>
      Public KezAM0008P1 As AM0008PBuffer.AM0008P1.Key

      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' Passes the "AM0008P" format name and the caller's arguments in their original order.
         MyBase.New("AM0008P", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' Keeps the new dataset in the field that the populate methods use, and returns it.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0008PBuffer
         KeyAM0008P1 = New AM0008PBuffer.AM0008P1.Key
         KezAM0008P1 = New AM0008PBuffer.AM0008P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies all eight variables into the AM0008P1 format; keys and data fields are interleaved
      ''' here, not grouped as in ClearAM0008P1.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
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

      ' fieldNames is an array of field names.
      Protected Overrides Sub populateBufferWithFields(ByVal formatName As String, ByVal fieldNames() As String)

         ' Uppercases the caller's array, then copies only the named fields; an empty array fails
         ' on the first pass.
         With buffer.AM0008P1Format
            Dim i As Int32 = -1
            Do
               i = i + 1
               fieldNames(i) = fieldNames(i).ToUpper()
            Loop While (i < fieldNames.Length - 1)

            ' For example, {"amtext", "AMSTUS"} writes only .AMTEXT and .AMSTUS, so the key fields
            ' in the buffer stay as they were.
            If Not (System.Array.IndexOf(fieldNames, "AMKENN") < 0) Then
               .AMKENN = AMKENN
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMAUTH") < 0) Then
               .AMAUTH = AMAUTH
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMTEXT") < 0) Then
               .AMTEXT = AMTEXT
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMSTDD") < 0) Then
               .AMSTDD = AMSTDD
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMSTMM") < 0) Then
               .AMSTMM = AMSTMM
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMSTAA") < 0) Then
               .AMSTAA = AMSTAA
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMSTTT") < 0) Then
               .AMSTTT = AMSTTT
            End If
            If Not (System.Array.IndexOf(fieldNames, "AMSTUS") < 0) Then
               .AMSTUS = AMSTUS
            End If
         End With
      End Sub

      ''' <summary>
      ''' Overwrites all eight variables from the buffer.
      ''' </summary>
      Protected Overrides Sub populateFields()

         ' Set class fields to corresponding buffer fields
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
      ''' ClearAM0008P1(True) keeps the five key values and resets only AMAUTH, AMTEXT and AMSTUS.
      ''' </summary>
      Friend Sub ClearAM0008P1(Optional ByVal NoKeyFields As Boolean = False, _
                                         Optional ByVal NoIndicators As Boolean = False)

         ' AMKENN, AMSTAA, AMSTMM, AMSTDD and AMSTTT are the key group, all set to zero.
         If Not ( (NoKeyFields) ) Then ' Reset the key fields

            AMKENN = 0
            AMSTAA = 0
            AMSTMM = 0
            AMSTDD = 0
            AMSTTT = 0
         End If

         If Not (NoIndicators) Then
         End If

         ' Reset the non-key fields
         AMAUTH = " "
         ' The data fields become space runs, each at its own width.
         AMTEXT = "                                                  "
         AMSTUS = "          "
      End Sub
   End Class
   Partial Public Class AM0016P_f
      Inherits DBFile
      ' Map of the file buffer
      Private buffer As AM0016PBuffer

      ' Key fields
      Public KeyAM0016P1 As AM0016PBuffer.AM0016P1.Key

      ''' <summary>
      ''' Replaced together with KeyAM0016P1 on each allocateBuffer call.
      ''' </summary>
      Public KezAM0016P1 As AM0016PBuffer.AM0016P1.Key

      ''' <summary>
      ''' Takes the same twelve settings as the other file classes and forwards them under the
      ''' "AM0016P" format name.
      ''' </summary>
      Public Sub New(ByVal LibraryName As String, _
                     ByVal FileName As String, _
                     ByVal RecordLength As Int32, _
                     ByVal Mode As String, _
                     ByVal Commitment As Boolean, _
                     ByVal JournalId As Int32, _
                     ByVal IsolationLevel As String, _
                     ByVal JournalLibraryName As String, _
                     ByVal JournalName As String, _
                     ByVal RecordLevelLocking As Boolean, _
                     ByVal WriteThrough As Boolean, _
                     ByVal Handler As Action)

         ' The format name comes first, then every argument unchanged.
         MyBase.New("AM0016P", LibraryName, FileName, RecordLength, Mode, Commitment, JournalId, _
                    IsolationLevel, JournalLibraryName, JournalName, RecordLevelLocking, WriteThrough, _
                    Handler)
      End Sub

      ''' <summary>
      ''' Stores the dataset and returns that same instance, so populateBuffer below writes into the
      ''' object the base class holds.
      ''' </summary>
      Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet

         ' Allocate the buffer and key instances
         buffer = New AM0016PBuffer
         KeyAM0016P1 = New AM0016PBuffer.AM0016P1.Key
         KezAM0016P1 = New AM0016PBuffer.AM0016P1.Key

         ' Return the buffer to the base class
         Return buffer
      End Function

      ''' <summary>
      ''' Copies all seven AL variables into the AM0016P1 format, whatever fieldList holds.
      ''' </summary>
      Protected Overrides Sub populateBuffer(ByVal fieldList As String)

         ' Set all fields from the corresponding class fields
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

   End Class
End Class
End Namespace
