Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits System.Windows.Forms.Form

    Partial Public Class AM0001P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

        Private buffer As Buffers.Kerfiskennitolur_AM0001P

        Protected Overrides Sub populateBufferWithFields(fieldList As String, fieldArray() As String)
            Dim bufr As Buffers.Kerfiskennitolur_AM0001P.AM0001P1 = Me.buffer.AM0001P1Format

            Dim i As Integer = 0
            Do
                fieldArray(i) = fieldArray(i).ToUpper
                i += 1
            Loop While i < fieldArray.Length
            If System.Array.IndexOf(fieldArray, "ATEINK") >= 0 Then bufr.ATEINK = Kerfiskennitolur.ATEINK
            If System.Array.IndexOf(fieldArray, "ATKENN") >= 0 Then bufr.ATKENN = Kerfiskennitolur.ATKENN
            If System.Array.IndexOf(fieldArray, "ATNAFN") >= 0 Then bufr.ATNAFN = Kerfiskennitolur.ATNAFN
            If System.Array.IndexOf(fieldArray, "ATRANA") >= 0 Then bufr.ATRANA = Kerfiskennitolur.ATRANA
            If System.Array.IndexOf(fieldArray, "ATHEIM") >= 0 Then bufr.ATHEIM = Kerfiskennitolur.ATHEIM
            If System.Array.IndexOf(fieldArray, "ATHEIT") >= 0 Then bufr.ATHEIT = Kerfiskennitolur.ATHEIT
            If System.Array.IndexOf(fieldArray, "ATPONR") >= 0 Then bufr.ATPONR = Kerfiskennitolur.ATPONR
            If System.Array.IndexOf(fieldArray, "ATFDAG") >= 0 Then bufr.ATFDAG = Kerfiskennitolur.ATFDAG
            If System.Array.IndexOf(fieldArray, "ATFMAN") >= 0 Then bufr.ATFMAN = Kerfiskennitolur.ATFMAN
            If System.Array.IndexOf(fieldArray, "ATFART") >= 0 Then bufr.ATFART = Kerfiskennitolur.ATFART
            If System.Array.IndexOf(fieldArray, "ATKYN") >= 0 Then bufr.ATKYN = Kerfiskennitolur.ATKYN
            If System.Array.IndexOf(fieldArray, "ATFJSK") >= 0 Then bufr.ATFJSK = Kerfiskennitolur.ATFJSK
            If System.Array.IndexOf(fieldArray, "ATHJU") >= 0 Then bufr.ATHJU = Kerfiskennitolur.ATHJU
            If System.Array.IndexOf(fieldArray, "ATMAKI") >= 0 Then bufr.ATMAKI = Kerfiskennitolur.ATMAKI
            If System.Array.IndexOf(fieldArray, "ATUMBM") >= 0 Then bufr.ATUMBM = Kerfiskennitolur.ATUMBM
            If System.Array.IndexOf(fieldArray, "ATSOKN") >= 0 Then bufr.ATSOKN = Kerfiskennitolur.ATSOKN
            If System.Array.IndexOf(fieldArray, "ATBANN") >= 0 Then bufr.ATBANN = Kerfiskennitolur.ATBANN
            If System.Array.IndexOf(fieldArray, "ATKEVI") >= 0 Then bufr.ATKEVI = Kerfiskennitolur.ATKEVI
            If System.Array.IndexOf(fieldArray, "ATBTIL") >= 0 Then bufr.ATBTIL = Kerfiskennitolur.ATBTIL
            If System.Array.IndexOf(fieldArray, "ATAFDR") >= 0 Then bufr.ATAFDR = Kerfiskennitolur.ATAFDR
            If System.Array.IndexOf(fieldArray, "ATDAGS") >= 0 Then bufr.ATDAGS = Kerfiskennitolur.ATDAGS
            If System.Array.IndexOf(fieldArray, "ATSVFE") >= 0 Then bufr.ATSVFE = Kerfiskennitolur.ATSVFE
            If System.Array.IndexOf(fieldArray, "ATREKF") >= 0 Then bufr.ATREKF = Kerfiskennitolur.ATREKF
            If System.Array.IndexOf(fieldArray, "ATREK2") >= 0 Then bufr.ATREK2 = Kerfiskennitolur.ATREK2
            If System.Array.IndexOf(fieldArray, "ATSEMI") >= 0 Then bufr.ATSEMI = Kerfiskennitolur.ATSEMI
            If System.Array.IndexOf(fieldArray, "ATPOHO") >= 0 Then bufr.ATPOHO = Kerfiskennitolur.ATPOHO
            If System.Array.IndexOf(fieldArray, "ATPOPO") >= 0 Then bufr.ATPOPO = Kerfiskennitolur.ATPOPO
            If System.Array.IndexOf(fieldArray, "ATSVF2") >= 0 Then bufr.ATSVF2 = Kerfiskennitolur.ATSVF2
            If System.Array.IndexOf(fieldArray, "ATSVF3") >= 0 Then bufr.ATSVF3 = Kerfiskennitolur.ATSVF3
            If System.Array.IndexOf(fieldArray, "ATAVGR") >= 0 Then bufr.ATAVGR = Kerfiskennitolur.ATAVGR
            If System.Array.IndexOf(fieldArray, "ATISAT") >= 0 Then bufr.ATISAT = Kerfiskennitolur.ATISAT
            If System.Array.IndexOf(fieldArray, "ATVASK") >= 0 Then bufr.ATVASK = Kerfiskennitolur.ATVASK
            If System.Array.IndexOf(fieldArray, "ATDABR") >= 0 Then bufr.ATDABR = Kerfiskennitolur.ATDABR
            If System.Array.IndexOf(fieldArray, "ATADSE") >= 0 Then bufr.ATADSE = Kerfiskennitolur.ATADSE
            If System.Array.IndexOf(fieldArray, "ATSILO") >= 0 Then bufr.ATSILO = Kerfiskennitolur.ATSILO
            If System.Array.IndexOf(fieldArray, "ATL112") >= 0 Then bufr.ATL112 = Kerfiskennitolur.ATL112
            If System.Array.IndexOf(fieldArray, "ATNYSK") >= 0 Then bufr.ATNYSK = Kerfiskennitolur.ATNYSK
            If System.Array.IndexOf(fieldArray, "ATNYRA") >= 0 Then bufr.ATNYRA = Kerfiskennitolur.ATNYRA
            If System.Array.IndexOf(fieldArray, "ATKDAG") >= 0 Then bufr.ATKDAG = Kerfiskennitolur.ATKDAG
        End Sub

        Protected Overrides Sub populateFields()
            Dim bufr As Buffers.Kerfiskennitolur_AM0001P.AM0001P1 = Me.buffer.AM0001P1Format
            Kerfiskennitolur.ATEINK = bufr.ATEINK
            Kerfiskennitolur.ATKENN = bufr.ATKENN
            Kerfiskennitolur.ATNAFN = bufr.ATNAFN
            Kerfiskennitolur.ATRANA = bufr.ATRANA
            Kerfiskennitolur.ATHEIM = bufr.ATHEIM
            Kerfiskennitolur.ATHEIT = bufr.ATHEIT
            Kerfiskennitolur.ATPONR = bufr.ATPONR
            Kerfiskennitolur.ATFDAG = bufr.ATFDAG
            Kerfiskennitolur.ATFMAN = bufr.ATFMAN
            Kerfiskennitolur.ATFART = bufr.ATFART
            Kerfiskennitolur.ATKYN = bufr.ATKYN
            Kerfiskennitolur.ATFJSK = bufr.ATFJSK
            Kerfiskennitolur.ATHJU = bufr.ATHJU
            Kerfiskennitolur.ATMAKI = bufr.ATMAKI
            Kerfiskennitolur.ATUMBM = bufr.ATUMBM
            Kerfiskennitolur.ATSOKN = bufr.ATSOKN
            Kerfiskennitolur.ATBANN = bufr.ATBANN
            Kerfiskennitolur.ATKEVI = bufr.ATKEVI
            Kerfiskennitolur.ATBTIL = bufr.ATBTIL
            Kerfiskennitolur.ATAFDR = bufr.ATAFDR
            Kerfiskennitolur.ATDAGS = bufr.ATDAGS
            Kerfiskennitolur.ATSVFE = bufr.ATSVFE
            Kerfiskennitolur.ATREKF = bufr.ATREKF
            Kerfiskennitolur.ATREK2 = bufr.ATREK2
            Kerfiskennitolur.ATSEMI = bufr.ATSEMI
            Kerfiskennitolur.ATPOHO = bufr.ATPOHO
            Kerfiskennitolur.ATPOPO = bufr.ATPOPO
            Kerfiskennitolur.ATSVF2 = bufr.ATSVF2
            Kerfiskennitolur.ATSVF3 = bufr.ATSVF3
            Kerfiskennitolur.ATAVGR = bufr.ATAVGR
            Kerfiskennitolur.ATISAT = bufr.ATISAT
            Kerfiskennitolur.ATVASK = bufr.ATVASK
            Kerfiskennitolur.ATDABR = bufr.ATDABR
            Kerfiskennitolur.ATADSE = bufr.ATADSE
            Kerfiskennitolur.ATSILO = bufr.ATSILO
            Kerfiskennitolur.ATL112 = bufr.ATL112
            Kerfiskennitolur.ATNYSK = bufr.ATNYSK
            Kerfiskennitolur.ATNYRA = bufr.ATNYRA
            Kerfiskennitolur.ATKDAG = bufr.ATKDAG
        End Sub

        Friend Sub ClearAM0001P1(preserveKeyFields As Boolean, preserveXFields As Boolean)
            If Not preserveKeyFields Then
                If preserveXFields Then
                End If
                Kerfiskennitolur.ATKENN = 0
            End If
            If preserveXFields Then
            End If
            Kerfiskennitolur.ATEINK = " "
            Kerfiskennitolur.ATNAFN = "                               "
            Kerfiskennitolur.ATRANA = "                               "
            Kerfiskennitolur.ATHEIM = "                     "
            Kerfiskennitolur.ATHEIT = "                     "
            Kerfiskennitolur.ATPONR = 0
            Kerfiskennitolur.ATFDAG = 0
            Kerfiskennitolur.ATFMAN = 0
            Kerfiskennitolur.ATFART = 0
            Kerfiskennitolur.ATKYN = " "
            Kerfiskennitolur.ATFJSK = 0
            Kerfiskennitolur.ATHJU = " "
            Kerfiskennitolur.ATMAKI = 0
            Kerfiskennitolur.ATUMBM = 0
            Kerfiskennitolur.ATSOKN = "   "
            Kerfiskennitolur.ATBANN = " "
            Kerfiskennitolur.ATKEVI = 0
            Kerfiskennitolur.ATBTIL = "                               "
            Kerfiskennitolur.ATAFDR = "    "
            Kerfiskennitolur.ATDAGS = 0
            Kerfiskennitolur.ATSVFE = "    "
            Kerfiskennitolur.ATREKF = " "
            Kerfiskennitolur.ATREK2 = "  "
            Kerfiskennitolur.ATSEMI = "                "
            Kerfiskennitolur.ATPOHO = 0
            Kerfiskennitolur.ATPOPO = 0
            Kerfiskennitolur.ATSVF2 = "    "
            Kerfiskennitolur.ATSVF3 = "    "
            Kerfiskennitolur.ATAVGR = 0
            Kerfiskennitolur.ATISAT = "     "
            Kerfiskennitolur.ATVASK = "          "
            Kerfiskennitolur.ATDABR = 0
            Kerfiskennitolur.ATADSE = "            "
            Kerfiskennitolur.ATSILO = "            "
            Kerfiskennitolur.ATL112 = "            "
            Kerfiskennitolur.ATNYSK = 0
            Kerfiskennitolur.ATNYRA = " "
            Kerfiskennitolur.ATKDAG = 0
        End Sub

    End Class

    Public Class AM0540P_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

#Region " Public Key Structures "

        Public KeyAM0540P1 As Buffers.Kerfiskennitolur_AM0540P.AM0540P1.Key
        Public KezAM0540P1 As Buffers.Kerfiskennitolur_AM0540P.AM0540P1.Key

#End Region

        Private buffer As Buffers.Kerfiskennitolur_AM0540P

        Public Sub New(ByVal aLibrary As String, ByVal aFile As String, ByVal max_records As Integer, ByVal aRecordFormat As String, ByVal is_Update As Boolean, ByVal version As Integer, ByVal sWorkstation As String, ByVal sMemberLib As String, ByVal sSqlSwitch As String, ByVal needsRefresh As Boolean, ByVal is_DFO As Boolean, ByVal curAction As System.Action)
            MyBase.New("AM0540P", aLibrary, aFile, max_records, aRecordFormat, is_Update, version, sWorkstation, sMemberLib, sSqlSwitch, needsRefresh, is_DFO, curAction)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            Me.buffer = New Buffers.Kerfiskennitolur_AM0540P
            Me.KeyAM0540P1 = New Buffers.Kerfiskennitolur_AM0540P.AM0540P1.Key
            Me.KezAM0540P1 = New Buffers.Kerfiskennitolur_AM0540P.AM0540P1.Key
            Return Me.buffer
        End Function

        Protected Overrides Sub populateBuffer(ByVal recordFormatName As String)
            Dim bufr As Buffers.Kerfiskennitolur_AM0540P.AM0540P1 = Me.buffer.AM0540P1Format
            bufr.ATEIN2 = Kerfiskennitolur.ATEIN2
            bufr.ATFDAGS = Kerfiskennitolur.ATFDAGS
            bufr.ATKTALA = Kerfiskennitolur.ATKTALA
            bufr.ATKERFI = Kerfiskennitolur.ATKERFI
            bufr.ATFYRRK = Kerfiskennitolur.ATFYRRK
            bufr.ATSVSK = Kerfiskennitolur.ATSVSK
            bufr.ATSVPO = Kerfiskennitolur.ATSVPO
            bufr.ATPONR = Kerfiskennitolur.ATPONR
            bufr.ATHEIM = Kerfiskennitolur.ATHEIM
            bufr.ATNAFN = Kerfiskennitolur.ATNAFN
            bufr.ATEINK = Kerfiskennitolur.ATEINK
            bufr.ATPOSTF = Kerfiskennitolur.ATPOSTF
            bufr.ATKBEID = Kerfiskennitolur.ATKBEID
            bufr.ATBREY = Kerfiskennitolur.ATBREY
            bufr.ATTOMT2 = Kerfiskennitolur.ATTOMT2
            bufr.ATDANY = Kerfiskennitolur.ATDANY
            bufr.ATRFAN = Kerfiskennitolur.ATRFAN
            bufr.ATKYN = Kerfiskennitolur.ATKYN
            bufr.ATRANA = Kerfiskennitolur.ATRANA
        End Sub

        Protected Overrides Sub populateBufferWithFields(fieldList As String, fieldArray() As String)
            Dim bufr As Buffers.Kerfiskennitolur_AM0540P.AM0540P1 = Me.buffer.AM0540P1Format

            Dim i As Integer = 0
            Do
                fieldArray(i) = fieldArray(i).ToUpper
                i += 1
            Loop While i < fieldArray.Length
            If System.Array.IndexOf(fieldArray, "ATEIN2") >= 0 Then bufr.ATEIN2 = Kerfiskennitolur.ATEIN2
            If System.Array.IndexOf(fieldArray, "ATFDAGS") >= 0 Then bufr.ATFDAGS = Kerfiskennitolur.ATFDAGS
            If System.Array.IndexOf(fieldArray, "ATKTALA") >= 0 Then bufr.ATKTALA = Kerfiskennitolur.ATKTALA
            If System.Array.IndexOf(fieldArray, "ATKERFI") >= 0 Then bufr.ATKERFI = Kerfiskennitolur.ATKERFI
            If System.Array.IndexOf(fieldArray, "ATFYRRK") >= 0 Then bufr.ATFYRRK = Kerfiskennitolur.ATFYRRK
            If System.Array.IndexOf(fieldArray, "ATSVSK") >= 0 Then bufr.ATSVSK = Kerfiskennitolur.ATSVSK
            If System.Array.IndexOf(fieldArray, "ATSVPO") >= 0 Then bufr.ATSVPO = Kerfiskennitolur.ATSVPO
            If System.Array.IndexOf(fieldArray, "ATPONR") >= 0 Then bufr.ATPONR = Kerfiskennitolur.ATPONR
            If System.Array.IndexOf(fieldArray, "ATHEIM") >= 0 Then bufr.ATHEIM = Kerfiskennitolur.ATHEIM
            If System.Array.IndexOf(fieldArray, "ATNAFN") >= 0 Then bufr.ATNAFN = Kerfiskennitolur.ATNAFN
            If System.Array.IndexOf(fieldArray, "ATEINK") >= 0 Then bufr.ATEINK = Kerfiskennitolur.ATEINK
            If System.Array.IndexOf(fieldArray, "ATPOSTF") >= 0 Then bufr.ATPOSTF = Kerfiskennitolur.ATPOSTF
            If System.Array.IndexOf(fieldArray, "ATKBEID") >= 0 Then bufr.ATKBEID = Kerfiskennitolur.ATKBEID
            If System.Array.IndexOf(fieldArray, "ATBREY") >= 0 Then bufr.ATBREY = Kerfiskennitolur.ATBREY
            If System.Array.IndexOf(fieldArray, "ATTOMT2") >= 0 Then bufr.ATTOMT2 = Kerfiskennitolur.ATTOMT2
            If System.Array.IndexOf(fieldArray, "ATDANY") >= 0 Then bufr.ATDANY = Kerfiskennitolur.ATDANY
            If System.Array.IndexOf(fieldArray, "ATRFAN") >= 0 Then bufr.ATRFAN = Kerfiskennitolur.ATRFAN
            If System.Array.IndexOf(fieldArray, "ATKYN") >= 0 Then bufr.ATKYN = Kerfiskennitolur.ATKYN
            If System.Array.IndexOf(fieldArray, "ATRANA") >= 0 Then bufr.ATRANA = Kerfiskennitolur.ATRANA
        End Sub

        Protected Overrides Sub populateFields()
            Dim bufr As Buffers.Kerfiskennitolur_AM0540P.AM0540P1 = Me.buffer.AM0540P1Format
            Kerfiskennitolur.ATEIN2 = bufr.ATEIN2
            Kerfiskennitolur.ATFDAGS = bufr.ATFDAGS
            Kerfiskennitolur.ATKTALA = bufr.ATKTALA
            Kerfiskennitolur.ATKERFI = bufr.ATKERFI
            Kerfiskennitolur.ATFYRRK = bufr.ATFYRRK
            Kerfiskennitolur.ATSVSK = bufr.ATSVSK
            Kerfiskennitolur.ATSVPO = bufr.ATSVPO
            Kerfiskennitolur.ATPONR = bufr.ATPONR
            Kerfiskennitolur.ATHEIM = bufr.ATHEIM
            Kerfiskennitolur.ATNAFN = bufr.ATNAFN
            Kerfiskennitolur.ATEINK = bufr.ATEINK
            Kerfiskennitolur.ATPOSTF = bufr.ATPOSTF
            Kerfiskennitolur.ATKBEID = bufr.ATKBEID
            Kerfiskennitolur.ATBREY = bufr.ATBREY
            Kerfiskennitolur.ATTOMT2 = bufr.ATTOMT2
            Kerfiskennitolur.ATDANY = bufr.ATDANY
            Kerfiskennitolur.ATRFAN = bufr.ATRFAN
            Kerfiskennitolur.ATKYN = bufr.ATKYN
            Kerfiskennitolur.ATRANA = bufr.ATRANA
        End Sub

        Friend Sub ClearAM0540P1(preserveKeyFields As Boolean, preserveXFields As Boolean)
            If Not preserveKeyFields Then
                If preserveXFields Then
                End If
                Kerfiskennitolur.ATKERFI = "          "
            End If
            If preserveXFields Then
            End If
            Kerfiskennitolur.ATEIN2 = "  "
            Kerfiskennitolur.ATFDAGS = "        "
            Kerfiskennitolur.ATKTALA = "          "
            Kerfiskennitolur.ATFYRRK = "          "
            Kerfiskennitolur.ATSVSK = "    "
            Kerfiskennitolur.ATSVPO = "    "
            Kerfiskennitolur.ATPONR = 0
            Kerfiskennitolur.ATHEIM = "                     "
            Kerfiskennitolur.ATNAFN = "                               "
            Kerfiskennitolur.ATEINK = " "
            Kerfiskennitolur.ATPOSTF = "                               "
            Kerfiskennitolur.ATKBEID = "          "
            Kerfiskennitolur.ATBREY = "        "
            Kerfiskennitolur.ATTOMT2 = "     "
            Kerfiskennitolur.ATDANY = "        "
            Kerfiskennitolur.ATRFAN = "  "
            Kerfiskennitolur.ATKYN = " "
            Kerfiskennitolur.ATRANA = "                               "
        End Sub

    End Class

    'Begin 4GL Conversion: AM0541L_f Buffer definition
    Public Class AM0541L_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

#Region " Public Key Structures "

        Public KeyAM0540P1 As Buffers.Kerfiskennitolur_AM0541L.AM0540P1.Key
        Public KezAM0540P1 As Buffers.Kerfiskennitolur_AM0541L.AM0540P1.Key

#End Region

        Private buffer As Buffers.Kerfiskennitolur_AM0541L

        Public Sub New(ByVal aLibrary As String, ByVal aFile As String, ByVal max_records As Integer, ByVal aRecordFormat As String, ByVal is_Update As Boolean, ByVal version As Integer, ByVal sWorkstation As String, ByVal sMemberLib As String, ByVal sSqlSwitch As String, ByVal needsRefresh As Boolean, ByVal is_DFO As Boolean, ByVal curAction As System.Action)
            MyBase.New("AM0541L", aLibrary, aFile, max_records, aRecordFormat, is_Update, version, sWorkstation, sMemberLib, sSqlSwitch, needsRefresh, is_DFO, curAction)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            Me.buffer = New Buffers.Kerfiskennitolur_AM0541L
            Me.KeyAM0540P1 = New Buffers.Kerfiskennitolur_AM0541L.AM0540P1.Key
            Me.KezAM0540P1 = New Buffers.Kerfiskennitolur_AM0541L.AM0540P1.Key
            Return Me.buffer
        End Function

        Protected Overrides Sub populateBuffer(ByVal recordFormatName As String)
            Dim bufr As Buffers.Kerfiskennitolur_AM0541L.AM0540P1 = Me.buffer.AM0540P1Format
            bufr.ATEIN2 = Kerfiskennitolur.ATEIN2
            bufr.ATFDAGS = Kerfiskennitolur.ATFDAGS
            bufr.ATKTALA = Kerfiskennitolur.ATKTALA
            bufr.ATKERFI = Kerfiskennitolur.ATKERFI
            bufr.ATFYRRK = Kerfiskennitolur.ATFYRRK
            bufr.ATSVSK = Kerfiskennitolur.ATSVSK
            bufr.ATSVPO = Kerfiskennitolur.ATSVPO
            bufr.ATPONR = Kerfiskennitolur.ATPONR
            bufr.ATHEIM = Kerfiskennitolur.ATHEIM
            bufr.ATNAFN = Kerfiskennitolur.ATNAFN
            bufr.ATEINK = Kerfiskennitolur.ATEINK
            bufr.ATPOSTF = Kerfiskennitolur.ATPOSTF
            bufr.ATKBEID = Kerfiskennitolur.ATKBEID
            bufr.ATBREY = Kerfiskennitolur.ATBREY
            bufr.ATTOMT2 = Kerfiskennitolur.ATTOMT2
            bufr.ATDANY = Kerfiskennitolur.ATDANY
            bufr.ATRFAN = Kerfiskennitolur.ATRFAN
            bufr.ATKYN = Kerfiskennitolur.ATKYN
            bufr.ATRANA = Kerfiskennitolur.ATRANA
        End Sub

        Protected Overrides Sub populateBufferWithFields(fieldList As String, fieldArray() As String)
            Dim bufr As Buffers.Kerfiskennitolur_AM0541L.AM0540P1 = Me.buffer.AM0540P1Format

            Dim i As Integer = 0
            Do
                fieldArray(i) = fieldArray(i).ToUpper
                i += 1
            Loop While i < fieldArray.Length
            If System.Array.IndexOf(fieldArray, "ATEIN2") >= 0 Then bufr.ATEIN2 = Kerfiskennitolur.ATEIN2
            If System.Array.IndexOf(fieldArray, "ATFDAGS") >= 0 Then bufr.ATFDAGS = Kerfiskennitolur.ATFDAGS
            If System.Array.IndexOf(fieldArray, "ATKTALA") >= 0 Then bufr.ATKTALA = Kerfiskennitolur.ATKTALA
            If System.Array.IndexOf(fieldArray, "ATKERFI") >= 0 Then bufr.ATKERFI = Kerfiskennitolur.ATKERFI
            If System.Array.IndexOf(fieldArray, "ATFYRRK") >= 0 Then bufr.ATFYRRK = Kerfiskennitolur.ATFYRRK
            If System.Array.IndexOf(fieldArray, "ATSVSK") >= 0 Then bufr.ATSVSK = Kerfiskennitolur.ATSVSK
            If System.Array.IndexOf(fieldArray, "ATSVPO") >= 0 Then bufr.ATSVPO = Kerfiskennitolur.ATSVPO
            If System.Array.IndexOf(fieldArray, "ATPONR") >= 0 Then bufr.ATPONR = Kerfiskennitolur.ATPONR
            If System.Array.IndexOf(fieldArray, "ATHEIM") >= 0 Then bufr.ATHEIM = Kerfiskennitolur.ATHEIM
            If System.Array.IndexOf(fieldArray, "ATNAFN") >= 0 Then bufr.ATNAFN = Kerfiskennitolur.ATNAFN
            If System.Array.IndexOf(fieldArray, "ATEINK") >= 0 Then bufr.ATEINK = Kerfiskennitolur.ATEINK
            If System.Array.IndexOf(fieldArray, "ATPOSTF") >= 0 Then bufr.ATPOSTF = Kerfiskennitolur.ATPOSTF
            If System.Array.IndexOf(fieldArray, "ATKBEID") >= 0 Then bufr.ATKBEID = Kerfiskennitolur.ATKBEID
            If System.Array.IndexOf(fieldArray, "ATBREY") >= 0 Then bufr.ATBREY = Kerfiskennitolur.ATBREY
            If System.Array.IndexOf(fieldArray, "ATTOMT2") >= 0 Then bufr.ATTOMT2 = Kerfiskennitolur.ATTOMT2
            If System.Array.IndexOf(fieldArray, "ATDANY") >= 0 Then bufr.ATDANY = Kerfiskennitolur.ATDANY
            If System.Array.IndexOf(fieldArray, "ATRFAN") >= 0 Then bufr.ATRFAN = Kerfiskennitolur.ATRFAN
            If System.Array.IndexOf(fieldArray, "ATKYN") >= 0 Then bufr.ATKYN = Kerfiskennitolur.ATKYN
            If System.Array.IndexOf(fieldArray, "ATRANA") >= 0 Then bufr.ATRANA = Kerfiskennitolur.ATRANA
        End Sub

        Protected Overrides Sub populateFields()
            Dim bufr As Buffers.Kerfiskennitolur_AM0541L.AM0540P1 = Me.buffer.AM0540P1Format
            Kerfiskennitolur.ATEIN2 = bufr.ATEIN2
            Kerfiskennitolur.ATFDAGS = bufr.ATFDAGS
            Kerfiskennitolur.ATKTALA = bufr.ATKTALA
            Kerfiskennitolur.ATKERFI = bufr.ATKERFI
            Kerfiskennitolur.ATFYRRK = bufr.ATFYRRK
            Kerfiskennitolur.ATSVSK = bufr.ATSVSK
            Kerfiskennitolur.ATSVPO = bufr.ATSVPO
            Kerfiskennitolur.ATPONR = bufr.ATPONR
            Kerfiskennitolur.ATHEIM = bufr.ATHEIM
            Kerfiskennitolur.ATNAFN = bufr.ATNAFN
            Kerfiskennitolur.ATEINK = bufr.ATEINK
            Kerfiskennitolur.ATPOSTF = bufr.ATPOSTF
            Kerfiskennitolur.ATKBEID = bufr.ATKBEID
            Kerfiskennitolur.ATBREY = bufr.ATBREY
            Kerfiskennitolur.ATTOMT2 = bufr.ATTOMT2
            Kerfiskennitolur.ATDANY = bufr.ATDANY
            Kerfiskennitolur.ATRFAN = bufr.ATRFAN
            Kerfiskennitolur.ATKYN = bufr.ATKYN
            Kerfiskennitolur.ATRANA = bufr.ATRANA
        End Sub

        Friend Sub ClearAM0540P1(preserveKeyFields As Boolean, preserveXFields As Boolean)
            If Not preserveKeyFields Then
                If preserveXFields Then
                End If
                Kerfiskennitolur.ATRANA = "                               "
            End If
            If preserveXFields Then
            End If
            Kerfiskennitolur.ATEIN2 = "  "
            Kerfiskennitolur.ATFDAGS = "        "
            Kerfiskennitolur.ATKTALA = "          "
            Kerfiskennitolur.ATKERFI = "          "
            Kerfiskennitolur.ATFYRRK = "          "
            Kerfiskennitolur.ATSVSK = "    "
            Kerfiskennitolur.ATSVPO = "    "
            Kerfiskennitolur.ATPONR = 0
            Kerfiskennitolur.ATHEIM = "                     "
            Kerfiskennitolur.ATNAFN = "                               "
            Kerfiskennitolur.ATEINK = " "
            Kerfiskennitolur.ATPOSTF = "                               "
            Kerfiskennitolur.ATKBEID = "          "
            Kerfiskennitolur.ATBREY = "        "
            Kerfiskennitolur.ATTOMT2 = "     "
            Kerfiskennitolur.ATDANY = "        "
            Kerfiskennitolur.ATRFAN = "  "
            Kerfiskennitolur.ATKYN = " "
        End Sub

    End Class
    'End 4GL Conversion: AM0541L_f Buffer definition

    'Begin 4GL Conversion: AM0542L_f Buffer definition
    Partial Public Class AM0542L_f
        Inherits ASNA.VisualRPG.Runtime.DBFile

#Region " Public Key Structures "

        Public KeyAM0540P1 As Buffers.Kerfiskennitolur_AM0542L.AM0540P1.Key
        Public KezAM0540P1 As Buffers.Kerfiskennitolur_AM0542L.AM0540P1.Key

#End Region

        Private buffer As Buffers.Kerfiskennitolur_AM0542L

        Public Sub New(ByVal aLibrary As String, ByVal aFile As String, ByVal max_records As Integer, ByVal aRecordFormat As String, ByVal is_Update As Boolean, ByVal version As Integer, ByVal sWorkstation As String, ByVal sMemberLib As String, ByVal sSqlSwitch As String, ByVal needsRefresh As Boolean, ByVal is_DFO As Boolean, ByVal curAction As System.Action)
            MyBase.New("AM0542L", aLibrary, aFile, max_records, aRecordFormat, is_Update, version, sWorkstation, sMemberLib, sSqlSwitch, needsRefresh, is_DFO, curAction)
        End Sub

        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            Me.buffer = New Buffers.Kerfiskennitolur_AM0542L
            Me.KeyAM0540P1 = New Buffers.Kerfiskennitolur_AM0542L.AM0540P1.Key
            Me.KezAM0540P1 = New Buffers.Kerfiskennitolur_AM0542L.AM0540P1.Key
            Return Me.buffer
        End Function

    End Class
    'End 4GL Conversion: AM0542L_f Buffer definition

End Class
End Namespace
