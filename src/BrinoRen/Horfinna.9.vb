' Links the Horfinna form's fields to four database files, one nested DBFile subclass per file.
' AM0020P_f, AM0023L_f and AM0024L_f all use the same fourteen-field record format AM0020P1Format,
' while AM0001L_f uses the 39-field AM0001P1Format. In each class, allocateBuffer creates the
' typed dataset and two key objects, and every populate method then reads or writes through that
' single dataset. Data goes out through populateBuffer, which copies every field, or
' populateBufferWithFields, which copies only the named ones, and comes back through
' populateFields. The three AM0020P1 classes also have ClearAM0020P1, and they differ in which
' fields its keepKeys flag protects.
Imports ASNA.VisualRPG.Runtime
Imports ASNA.DataGate.Client

Namespace BrinoRen
Partial Public Class Horfinna
  Inherits Form

  Partial Public Class AM0020P_f
    Inherits DBFile


    ''' <summary>
    ''' Copies all fourteen screen fields into buffer.AM0020P1Format, overwriting each one. Use
    ''' populateBufferWithFields to change only some.
    ''' </summary>
    Protected Overrides Sub populateBuffer(pRRN As String)
      ' buffer.AM0020P1Format is dereferenced here, so this must not run before the buffer has
      ' been allocated, or the With block raises a NullReferenceException.
      With buffer.AM0020P1Format
        .ATKENN = ATKENN
        .ATNAFN = ATNAFN
        .ATRANA = ATRANA
        .ATHEIM = ATHEIM
        .ATSVFE = ATSVFE
        .ATKYN = ATKYN
        .ATFJSK = ATFJSK
        .ATHJU = ATHJU
        .ATMAKI = ATMAKI
        .ATAFDR = ATAFDR
        .ATDAGSA = ATDAGSA
        .ATNYNA = ATNYNA
        .ATNYKT = ATNYKT
        .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Names are matched without regard to case because each one is uppercased first, and this is
    ''' done in place. A caller that passes "atKenn" gets ATKENN copied and finds "ATKENN" in its
    ''' own array afterwards.
    ''' </summary>
    Protected Overrides Sub populateBufferWithFields(pRRN As String, pFieldNames As String())
      With buffer.AM0020P1Format
        Dim idx = 0
        ' A Do...Loop While body runs before its test, so pFieldNames must hold at least one
        ' element, and each element must be non-Nothing for ToUpper to succeed.
        Do
          pFieldNames(idx) = pFieldNames(idx).ToUpper
          idx += 1
        Loop While idx < pFieldNames.Length
        ' Only listed fields are copied, and every other field of buffer.AM0020P1Format keeps what it held
        ' before. A name listed twice is copied once, and a name not matched here is ignored.
        If Array.IndexOf(pFieldNames, "ATKENN") >= 0 Then .ATKENN = ATKENN
        If Array.IndexOf(pFieldNames, "ATNAFN") >= 0 Then .ATNAFN = ATNAFN
        If Array.IndexOf(pFieldNames, "ATRANA") >= 0 Then .ATRANA = ATRANA
        If Array.IndexOf(pFieldNames, "ATHEIM") >= 0 Then .ATHEIM = ATHEIM
        If Array.IndexOf(pFieldNames, "ATSVFE") >= 0 Then .ATSVFE = ATSVFE
        If Array.IndexOf(pFieldNames, "ATKYN") >= 0 Then .ATKYN = ATKYN
        If Array.IndexOf(pFieldNames, "ATFJSK") >= 0 Then .ATFJSK = ATFJSK
        If Array.IndexOf(pFieldNames, "ATHJU") >= 0 Then .ATHJU = ATHJU
        If Array.IndexOf(pFieldNames, "ATMAKI") >= 0 Then .ATMAKI = ATMAKI
        If Array.IndexOf(pFieldNames, "ATAFDR") >= 0 Then .ATAFDR = ATAFDR
        If Array.IndexOf(pFieldNames, "ATDAGSA") >= 0 Then .ATDAGSA = ATDAGSA
        If Array.IndexOf(pFieldNames, "ATNYNA") >= 0 Then .ATNYNA = ATNYNA
        If Array.IndexOf(pFieldNames, "ATNYKT") >= 0 Then .ATNYKT = ATNYKT
        If Array.IndexOf(pFieldNames, "ATDABR") >= 0 Then .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Reverse of populateBuffer: every screen field is overwritten from buffer.AM0020P1Format.
    ''' </summary>
    Protected Overrides Sub populateFields()
      ' Field order matches populateBuffer line for line, so a field added to one of the two lists
      ' has an obvious place in the other.
      With buffer.AM0020P1Format
        ATKENN = .ATKENN
        ATNAFN = .ATNAFN
        ATRANA = .ATRANA
        ATHEIM = .ATHEIM
        ATSVFE = .ATSVFE
        ATKYN = .ATKYN
        ATFJSK = .ATFJSK
        ATHJU = .ATHJU
        ATMAKI = .ATMAKI
        ATAFDR = .ATAFDR
        ATDAGSA = .ATDAGSA
        ATNYNA = .ATNYNA
        ATNYKT = .ATNYKT
        ATDABR = .ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Only the form-side fields are written here, and buffer.AM0020P1Format keeps its values until
    ''' the next populateBuffer. Text fields become space-filled strings rather than empty ones, and
    ''' numeric fields become zero.
    ''' </summary>
    Friend Sub ClearAM0020P1(keepKeys As Boolean, clearAll As Boolean)
      ' ATKENN is reset only when keepKeys is False. A call with keepKeys True leaves it as it
      ' is.
      If Not keepKeys Then
        If clearAll Then
        End If
        ' Inside this branch the reset happens whatever clearAll is.
        ATKENN = 0
      End If
      If clearAll Then
      End If
      ' From here on every call resets the remaining thirteen fields, so ClearAM0020P1(True,
      ' False) changes everything except ATKENN.
      ATNAFN = "                               "
      ATRANA = "                               "
      ATHEIM = "                     "
      ATSVFE = "    "
      ATKYN = " "
      ATFJSK = 0D
      ATHJU = " "
      ATMAKI = 0D
      ATAFDR = "    "
      ATDAGSA = 0D
      ATNYNA = "                               "
      ATNYKT = 0D
      ATDABR = 0D
    End Sub
  End Class
  ''' <summary>
  ''' Moves the same fourteen fields as AM0020P_f, but through buffer.AM0020P1Format. A field added to one of
  ''' these classes has to be added to each copy method of the others as well.
  ''' </summary>
  Public Class AM0023L_f
    Inherits DBFile

    ''' <summary>
    ''' This is the typed dataset for the AM0020P1 record. It is assigned only in allocateBuffer, so
    ''' it stays Nothing until that method runs, and every populate method below depends on it.
    ''' </summary>
    Private buffer As Horfinna_AM0023L

    ''' <summary>
    ''' Both key objects are replaced with new instances whenever allocateBuffer runs, so any key
    ''' values set on them before that are lost.
    ''' </summary>
    Public KeyAM0020P1 As Horfinna_AM0023L.AM0020P1.Key
    Public KezAM0020P1 As Horfinna_AM0023L.AM0020P1.Key

    ''' <summary>
    ''' The fixed file name "AM0023L" goes to DBFile first, and the caller's twelve arguments follow
    ''' it unchanged and in the same order.
    ''' </summary>
    Public Sub New(pRecordFormat As String, pLibrary As String, pLibraries As Integer, pMember As String, pCommitControl As Boolean, pNoraFileId As Integer, pUserOpenOptions As String, pCultureName As String, pEncoding As String, pIsExternallyDefined As Boolean, pFromExternal As Boolean, pFileOpenAction As Action)
      MyBase.New("AM0023L", pRecordFormat, pLibrary, pLibraries, pMember, pCommitControl, pNoraFileId, pUserOpenOptions, pCultureName, pEncoding, pIsExternallyDefined, pFromExternal, pFileOpenAction)
    End Sub

    ''' <summary>
    ''' The dataset and both keys are created together, and the object returned is the same instance
    ''' the populate methods reach through buffer, so the base class and this class share one
    ''' record.
    ''' </summary>
    Protected Overrides Function allocateBuffer() As AdgDataSet
      buffer = New Horfinna_AM0023L()
      KeyAM0020P1 = New Horfinna_AM0023L.AM0020P1.Key()
      KezAM0020P1 = New Horfinna_AM0023L.AM0020P1.Key()
      Return buffer
    End Function

    ''' <summary>
    ''' Every one of the fourteen fields is overwritten here. This buffer is this class's own
    ''' Horfinna_AM0023L instance, even though its format has the same name as the one in AM0020P_f.
    ''' </summary>
    Protected Overrides Sub populateBuffer(pRRN As String)
      With buffer.AM0020P1Format
        .ATKENN = ATKENN
        .ATNAFN = ATNAFN
        .ATRANA = ATRANA
        .ATHEIM = ATHEIM
        .ATSVFE = ATSVFE
        .ATKYN = ATKYN
        .ATFJSK = ATFJSK
        .ATHJU = ATHJU
        .ATMAKI = ATMAKI
        .ATAFDR = ATAFDR
        .ATDAGSA = ATDAGSA
        .ATNYNA = ATNYNA
        .ATNYKT = ATNYKT
        .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' The same in-place uppercasing and the same precondition as in AM0020P_f apply: there must be
    ''' at least one name, and none may be Nothing.
    ''' </summary>
    Protected Overrides Sub populateBufferWithFields(pRRN As String, pFieldNames As String())
      With buffer.AM0020P1Format
        Dim idx = 0
        Do
          pFieldNames(idx) = pFieldNames(idx).ToUpper
          idx += 1
        Loop While idx < pFieldNames.Length
        ' Fields not named keep their previous value in buffer.AM0020P1Format.
        If Array.IndexOf(pFieldNames, "ATKENN") >= 0 Then .ATKENN = ATKENN
        If Array.IndexOf(pFieldNames, "ATNAFN") >= 0 Then .ATNAFN = ATNAFN
        If Array.IndexOf(pFieldNames, "ATRANA") >= 0 Then .ATRANA = ATRANA
        If Array.IndexOf(pFieldNames, "ATHEIM") >= 0 Then .ATHEIM = ATHEIM
        If Array.IndexOf(pFieldNames, "ATSVFE") >= 0 Then .ATSVFE = ATSVFE
        If Array.IndexOf(pFieldNames, "ATKYN") >= 0 Then .ATKYN = ATKYN
        If Array.IndexOf(pFieldNames, "ATFJSK") >= 0 Then .ATFJSK = ATFJSK
        If Array.IndexOf(pFieldNames, "ATHJU") >= 0 Then .ATHJU = ATHJU
        If Array.IndexOf(pFieldNames, "ATMAKI") >= 0 Then .ATMAKI = ATMAKI
        If Array.IndexOf(pFieldNames, "ATAFDR") >= 0 Then .ATAFDR = ATAFDR
        If Array.IndexOf(pFieldNames, "ATDAGSA") >= 0 Then .ATDAGSA = ATDAGSA
        If Array.IndexOf(pFieldNames, "ATNYNA") >= 0 Then .ATNYNA = ATNYNA
        If Array.IndexOf(pFieldNames, "ATNYKT") >= 0 Then .ATNYKT = ATNYKT
        If Array.IndexOf(pFieldNames, "ATDABR") >= 0 Then .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' All fourteen form fields are overwritten from whatever buffer.AM0020P1Format currently
    ''' holds.
    ''' </summary>
    Protected Overrides Sub populateFields()
      With buffer.AM0020P1Format
        ATKENN = .ATKENN
        ATNAFN = .ATNAFN
        ATRANA = .ATRANA
        ATHEIM = .ATHEIM
        ATSVFE = .ATSVFE
        ATKYN = .ATKYN
        ATFJSK = .ATFJSK
        ATHJU = .ATHJU
        ATMAKI = .ATMAKI
        ATAFDR = .ATAFDR
        ATDAGSA = .ATDAGSA
        ATNYNA = .ATNYNA
        ATNYKT = .ATNYKT
        ATDABR = .ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Text fields become space-filled strings and numeric fields become zero. Only form fields
    ''' change, and the buffer is left as it is.
    ''' </summary>
    Friend Sub ClearAM0020P1(keepKeys As Boolean, clearAll As Boolean)
      ' Here ATHEIM and ATRANA are the fields reset only when keepKeys is False.
      If Not keepKeys Then
        If clearAll Then
        End If
        ' With keepKeys True both of these are left alone. For example, ClearAM0020P1(True, False)
        ' resets the other twelve fields and keeps ATHEIM and ATRANA.
        ATHEIM = "                     "
        ATRANA = "                               "
      End If
      If clearAll Then
      End If
      ' Unlike in AM0020P_f, ATKENN is reset on every call here, whatever keepKeys is.
      ATKENN = 0
      ATNAFN = "                               "
      ATSVFE = "    "
      ATKYN = " "
      ATFJSK = 0D
      ATHJU = " "
      ATMAKI = 0D
      ATAFDR = "    "
      ATDAGSA = 0D
      ATNYNA = "                               "
      ATNYKT = 0D
      ATDABR = 0D
    End Sub
  End Class
  ''' <summary>
  ''' Same fourteen fields again, reached through buffer.AM0020P1Format.
  ''' </summary>
  Public Class AM0024L_f
    Inherits DBFile

    ''' <summary>
    ''' Typed dataset for this file's copy of the AM0020P1 record. It is assigned only by
    ''' allocateBuffer, and the populate methods rely on that having happened.
    ''' </summary>
    Private buffer As Horfinna_AM0024L

    ''' <summary>
    ''' These are recreated on each allocateBuffer call, in the same way as in AM0023L_f.
    ''' </summary>
    Public KeyAM0020P1 As Horfinna_AM0024L.AM0020P1.Key
    Public KezAM0020P1 As Horfinna_AM0024L.AM0020P1.Key

    ''' <summary>
    ''' The file name "AM0024L" is fixed here, and everything else is forwarded to DBFile as given.
    ''' </summary>
    Public Sub New(pRecordFormat As String, pLibrary As String, pLibraries As Integer, pMember As String, pCommitControl As Boolean, pNoraFileId As Integer, pUserOpenOptions As String, pCultureName As String, pEncoding As String, pIsExternallyDefined As Boolean, pFromExternal As Boolean, pFileOpenAction As Action)
      MyBase.New("AM0024L", pRecordFormat, pLibrary, pLibraries, pMember, pCommitControl, pNoraFileId, pUserOpenOptions, pCultureName, pEncoding, pIsExternallyDefined, pFromExternal, pFileOpenAction)
    End Sub

    ''' <summary>
    ''' Returns the dataset it just stored in buffer, so later reads and writes through buffer act
    ''' on the object the base class holds.
    ''' </summary>
    Protected Overrides Function allocateBuffer() As AdgDataSet
      buffer = New Horfinna_AM0024L()
      KeyAM0020P1 = New Horfinna_AM0024L.AM0020P1.Key()
      KezAM0020P1 = New Horfinna_AM0024L.AM0020P1.Key()
      Return buffer
    End Function

    ''' <summary>
    ''' Full copy of all fourteen fields, which replaces anything populateBufferWithFields wrote
    ''' earlier.
    ''' </summary>
    Protected Overrides Sub populateBuffer(pRRN As String)
      With buffer.AM0020P1Format
        .ATKENN = ATKENN
        .ATNAFN = ATNAFN
        .ATRANA = ATRANA
        .ATHEIM = ATHEIM
        .ATSVFE = ATSVFE
        .ATKYN = ATKYN
        .ATFJSK = ATFJSK
        .ATHJU = ATHJU
        .ATMAKI = ATMAKI
        .ATAFDR = ATAFDR
        .ATDAGSA = ATDAGSA
        .ATNYNA = ATNYNA
        .ATNYKT = ATNYKT
        .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Uppercases the caller's array in place, then copies only the listed fields. The array needs
    ''' at least one element, and none may be Nothing.
    ''' </summary>
    Protected Overrides Sub populateBufferWithFields(pRRN As String, pFieldNames As String())
      With buffer.AM0020P1Format
        Dim idx = 0
        Do
          pFieldNames(idx) = pFieldNames(idx).ToUpper
          idx += 1
        Loop While idx < pFieldNames.Length
        ' Fields not named keep their previous value in buffer.AM0020P1Format.
        If Array.IndexOf(pFieldNames, "ATKENN") >= 0 Then .ATKENN = ATKENN
        If Array.IndexOf(pFieldNames, "ATNAFN") >= 0 Then .ATNAFN = ATNAFN
        If Array.IndexOf(pFieldNames, "ATRANA") >= 0 Then .ATRANA = ATRANA
        If Array.IndexOf(pFieldNames, "ATHEIM") >= 0 Then .ATHEIM = ATHEIM
        If Array.IndexOf(pFieldNames, "ATSVFE") >= 0 Then .ATSVFE = ATSVFE
        If Array.IndexOf(pFieldNames, "ATKYN") >= 0 Then .ATKYN = ATKYN
        If Array.IndexOf(pFieldNames, "ATFJSK") >= 0 Then .ATFJSK = ATFJSK
        If Array.IndexOf(pFieldNames, "ATHJU") >= 0 Then .ATHJU = ATHJU
        If Array.IndexOf(pFieldNames, "ATMAKI") >= 0 Then .ATMAKI = ATMAKI
        If Array.IndexOf(pFieldNames, "ATAFDR") >= 0 Then .ATAFDR = ATAFDR
        If Array.IndexOf(pFieldNames, "ATDAGSA") >= 0 Then .ATDAGSA = ATDAGSA
        If Array.IndexOf(pFieldNames, "ATNYNA") >= 0 Then .ATNYNA = ATNYNA
        If Array.IndexOf(pFieldNames, "ATNYKT") >= 0 Then .ATNYKT = ATNYKT
        If Array.IndexOf(pFieldNames, "ATDABR") >= 0 Then .ATDABR = ATDABR
      End With
    End Sub

    ''' <summary>
    ''' Loads every form field from the buffer, so form fields not present in the current record end
    ''' up holding whatever the buffer last held.
    ''' </summary>
    Protected Overrides Sub populateFields()
      With buffer.AM0020P1Format
        ATKENN = .ATKENN
        ATNAFN = .ATNAFN
        ATRANA = .ATRANA
        ATHEIM = .ATHEIM
        ATSVFE = .ATSVFE
        ATKYN = .ATKYN
        ATFJSK = .ATFJSK
        ATHJU = .ATHJU
        ATMAKI = .ATMAKI
        ATAFDR = .ATAFDR
        ATDAGSA = .ATDAGSA
        ATNYNA = .ATNYNA
        ATNYKT = .ATNYKT
        ATDABR = .ATDABR
      End With
    End Sub

    ''' <summary>
    ''' ATKENN and ATHEIM, which are protected by keepKeys in one of the other classes, are reset
    ''' here on every call. ClearAM0020P1(True, True) therefore resets thirteen of the fourteen
    ''' fields and keeps only ATRANA.
    ''' </summary>
    Friend Sub ClearAM0020P1(keepKeys As Boolean, clearAll As Boolean)
      ' Here only ATRANA depends on keepKeys being False.
      If Not keepKeys Then
        If clearAll Then
        End If
        ATRANA = "                               "
      End If
      If clearAll Then
      End If
      ' Every field from here on is reset whatever keepKeys and clearAll are.
      ATKENN = 0
      ATNAFN = "                               "
      ATHEIM = "                     "
      ATSVFE = "    "
      ATKYN = " "
      ATFJSK = 0D
      ATHJU = " "
      ATMAKI = 0D
      ATAFDR = "    "
      ATDAGSA = 0D
      ATNYNA = "                               "
      ATNYKT = 0D
      ATDABR = 0D
    End Sub
  End Class
  Partial Public Class AM0001L_f
    Inherits DBFile

    ''' <summary>
    ''' Typed dataset for the AM0001P1 record. Its 39 fields include the fourteen of AM0020P1Format,
    ''' apart from ATDAGSA, which this format does not have.
    ''' </summary>
    Private buffer As Horfinna_AM0001Fyr

    ''' <summary>
    ''' Both keys are created only in allocateBuffer and are replaced each time it runs.
    ''' </summary>
    Public KeyAM0001P1 As Horfinna_AM0001Fyr.AM0001P1.Key
    Public KezAM0001P1 As Horfinna_AM0001Fyr.AM0001P1.Key

    ''' <summary>
    ''' The file name "AM0001L" is passed to DBFile in front of the caller's arguments.
    ''' </summary>
    Public Sub New(pRecordFormat As String, pLibrary As String, pLibraries As Integer, pMember As String, pCommitControl As Boolean, pNoraFileId As Integer, pUserOpenOptions As String, pCultureName As String, pEncoding As String, pIsExternallyDefined As Boolean, pFromExternal As Boolean, pFileOpenAction As Action)
      MyBase.New("AM0001L", pRecordFormat, pLibrary, pLibraries, pMember, pCommitControl, pNoraFileId, pUserOpenOptions, pCultureName, pEncoding, pIsExternallyDefined, pFromExternal, pFileOpenAction)
    End Sub

    ''' <summary>
    ''' Creates the dataset and both keys in one step and returns the dataset, so buffer and the
    ''' base class refer to the same record.
    ''' </summary>
    Protected Overrides Function allocateBuffer() As AdgDataSet
      buffer = New Horfinna_AM0001Fyr()
      KeyAM0001P1 = New Horfinna_AM0001Fyr.AM0001P1.Key()
      KezAM0001P1 = New Horfinna_AM0001Fyr.AM0001P1.Key()
      Return buffer
    End Function

    ''' <summary>
    ''' Copies all 39 fields into buffer.AM0001P1Format and overwrites every one, so a value set
    ''' through populateBufferWithFields does not survive this call.
    ''' </summary>
    Protected Overrides Sub populateBuffer(pRRN As String)
      With buffer.AM0001P1Format
        .ATEINK = ATEINK
        .ATKENN = ATKENN
        .ATNAFN = ATNAFN
        .ATRANA = ATRANA
        .ATHEIM = ATHEIM
        .ATHEIT = ATHEIT
        .ATPONR = ATPONR
        .ATFDAG = ATFDAG
        .ATFMAN = ATFMAN
        .ATFART = ATFART
        .ATKYN = ATKYN
        .ATFJSK = ATFJSK
        .ATHJU = ATHJU
        .ATMAKI = ATMAKI
        .ATUMBM = ATUMBM
        .ATSOKN = ATSOKN
        .ATBANN = ATBANN
        .ATKEVI = ATKEVI
        .ATBTIL = ATBTIL
        .ATAFDR = ATAFDR
        .ATDAGS = ATDAGS
        .ATSVFE = ATSVFE
        .ATREKF = ATREKF
        .ATREK2 = ATREK2
        .ATSEMI = ATSEMI
        .ATPOHO = ATPOHO
        .ATPOPO = ATPOPO
        .ATSVF2 = ATSVF2
        .ATSVF3 = ATSVF3
        .ATAVGR = ATAVGR
        .ATISAT = ATISAT
        .ATVASK = ATVASK
        .ATDABR = ATDABR
        .ATADSE = ATADSE
        .ATSILO = ATSILO
        .ATL112 = ATL112
        .ATNYSK = ATNYSK
        .ATNYRA = ATNYRA
        .ATKDAG = ATKDAG
      End With
    End Sub

    ''' <summary>
    ''' Matches the listed names against the 39 names of this format after uppercasing them in
    ''' place. The array must be non-empty and free of Nothing entries.
    ''' </summary>
    Protected Overrides Sub populateBufferWithFields(pRRN As String, pFieldNames As String())
      With buffer.AM0001P1Format
        Dim idx = 0
        Do
          pFieldNames(idx) = pFieldNames(idx).ToUpper
          idx += 1
        Loop While idx < pFieldNames.Length
        ' Fields not named keep their previous value in buffer.AM0001P1Format.
        If Array.IndexOf(pFieldNames, "ATEINK") >= 0 Then .ATEINK = ATEINK
        If Array.IndexOf(pFieldNames, "ATKENN") >= 0 Then .ATKENN = ATKENN
        If Array.IndexOf(pFieldNames, "ATNAFN") >= 0 Then .ATNAFN = ATNAFN
        If Array.IndexOf(pFieldNames, "ATRANA") >= 0 Then .ATRANA = ATRANA
        If Array.IndexOf(pFieldNames, "ATHEIM") >= 0 Then .ATHEIM = ATHEIM
        If Array.IndexOf(pFieldNames, "ATHEIT") >= 0 Then .ATHEIT = ATHEIT
        If Array.IndexOf(pFieldNames, "ATPONR") >= 0 Then .ATPONR = ATPONR
        If Array.IndexOf(pFieldNames, "ATFDAG") >= 0 Then .ATFDAG = ATFDAG
        If Array.IndexOf(pFieldNames, "ATFMAN") >= 0 Then .ATFMAN = ATFMAN
        If Array.IndexOf(pFieldNames, "ATFART") >= 0 Then .ATFART = ATFART
        If Array.IndexOf(pFieldNames, "ATKYN") >= 0 Then .ATKYN = ATKYN
        If Array.IndexOf(pFieldNames, "ATFJSK") >= 0 Then .ATFJSK = ATFJSK
        If Array.IndexOf(pFieldNames, "ATHJU") >= 0 Then .ATHJU = ATHJU
        If Array.IndexOf(pFieldNames, "ATMAKI") >= 0 Then .ATMAKI = ATMAKI
        If Array.IndexOf(pFieldNames, "ATUMBM") >= 0 Then .ATUMBM = ATUMBM
        If Array.IndexOf(pFieldNames, "ATSOKN") >= 0 Then .ATSOKN = ATSOKN
        If Array.IndexOf(pFieldNames, "ATBANN") >= 0 Then .ATBANN = ATBANN
        If Array.IndexOf(pFieldNames, "ATKEVI") >= 0 Then .ATKEVI = ATKEVI
        If Array.IndexOf(pFieldNames, "ATBTIL") >= 0 Then .ATBTIL = ATBTIL
        If Array.IndexOf(pFieldNames, "ATAFDR") >= 0 Then .ATAFDR = ATAFDR
        ' Only the exact name "ATDAGS" matches this line, so a caller that passes "ATDAGSA" as
        ' used by the AM0020P1 classes gets no copy here, and that name is silently ignored.
        If Array.IndexOf(pFieldNames, "ATDAGS") >= 0 Then .ATDAGS = ATDAGS
        If Array.IndexOf(pFieldNames, "ATSVFE") >= 0 Then .ATSVFE = ATSVFE
        If Array.IndexOf(pFieldNames, "ATREKF") >= 0 Then .ATREKF = ATREKF
        If Array.IndexOf(pFieldNames, "ATREK2") >= 0 Then .ATREK2 = ATREK2
        If Array.IndexOf(pFieldNames, "ATSEMI") >= 0 Then .ATSEMI = ATSEMI
        If Array.IndexOf(pFieldNames, "ATPOHO") >= 0 Then .ATPOHO = ATPOHO
        If Array.IndexOf(pFieldNames, "ATPOPO") >= 0 Then .ATPOPO = ATPOPO
        If Array.IndexOf(pFieldNames, "ATSVF2") >= 0 Then .ATSVF2 = ATSVF2
        If Array.IndexOf(pFieldNames, "ATSVF3") >= 0 Then .ATSVF3 = ATSVF3
        If Array.IndexOf(pFieldNames, "ATAVGR") >= 0 Then .ATAVGR = ATAVGR
        If Array.IndexOf(pFieldNames, "ATISAT") >= 0 Then .ATISAT = ATISAT
        If Array.IndexOf(pFieldNames, "ATVASK") >= 0 Then .ATVASK = ATVASK
        If Array.IndexOf(pFieldNames, "ATDABR") >= 0 Then .ATDABR = ATDABR
        If Array.IndexOf(pFieldNames, "ATADSE") >= 0 Then .ATADSE = ATADSE
        If Array.IndexOf(pFieldNames, "ATSILO") >= 0 Then .ATSILO = ATSILO
        If Array.IndexOf(pFieldNames, "ATL112") >= 0 Then .ATL112 = ATL112
        If Array.IndexOf(pFieldNames, "ATNYSK") >= 0 Then .ATNYSK = ATNYSK
        If Array.IndexOf(pFieldNames, "ATNYRA") >= 0 Then .ATNYRA = ATNYRA
        ' Duplicate names copy once, and names outside this list change nothing in the buffer.
        If Array.IndexOf(pFieldNames, "ATKDAG") >= 0 Then .ATKDAG = ATKDAG
      End With
    End Sub

    ''' <summary>
    ''' Loads all 39 screen fields from buffer.AM0001P1Format, in the same order as populateBuffer.
    ''' </summary>
    Protected Overrides Sub populateFields()
      ' Overwrites every form field listed here from the buffer's current values, including the
      ' fields the AM0020P1 classes also share.
      With buffer.AM0001P1Format
        ATEINK = .ATEINK
        ATKENN = .ATKENN
        ATNAFN = .ATNAFN
        ATRANA = .ATRANA
        ATHEIM = .ATHEIM
        ATHEIT = .ATHEIT
        ATPONR = .ATPONR
        ATFDAG = .ATFDAG
        ATFMAN = .ATFMAN
        ATFART = .ATFART
        ATKYN = .ATKYN
        ATFJSK = .ATFJSK
        ATHJU = .ATHJU
        ATMAKI = .ATMAKI
        ATUMBM = .ATUMBM
        ATSOKN = .ATSOKN
        ATBANN = .ATBANN
        ATKEVI = .ATKEVI
        ATBTIL = .ATBTIL
        ATAFDR = .ATAFDR
        ATDAGS = .ATDAGS
        ATSVFE = .ATSVFE
        ATREKF = .ATREKF
        ATREK2 = .ATREK2
        ATSEMI = .ATSEMI
        ATPOHO = .ATPOHO
        ATPOPO = .ATPOPO
        ATSVF2 = .ATSVF2
        ATSVF3 = .ATSVF3
        ATAVGR = .ATAVGR
        ATISAT = .ATISAT
        ATVASK = .ATVASK
        ATDABR = .ATDABR
        ATADSE = .ATADSE
        ATSILO = .ATSILO
        ATL112 = .ATL112
        ATNYSK = .ATNYSK
        ATNYRA = .ATNYRA
        ATKDAG = .ATKDAG
      End With
    End Sub

  End Class
End Class
End Namespace
