' Moves record values between the Kerfiskennitolur form and the buffers of three database files
' and four in-memory files, with one nested class per file. Most classes run the same cycle.
' allocateBuffer creates the buffer, populateBuffer or populateBufferWithFields copy form values
' into it, populateFields copies the buffer back into the form, and a Clear method resets the form
' values to blanks and zeros. The database-file classes reach the form values through the class
' name Kerfiskennitolur, while the memory-file classes work on the form instance passed to their
' constructor. Memory-file strings leave the form with trailing blanks trimmed and come back
' through AdjustRightLength with a fixed width per field.
Namespace BrinoRen
Partial Public Class Kerfiskennitolur
    Inherits Form

#Region "DB Files"

    Partial Public Class AM0015P_f : Inherits ASNA.VisualRPG.Runtime.DBFile
        ''' <summary>
        ''' Copies ATSIST and ATSITE from the AM0015P1Format view of the buffer into the values
        ''' reached through the Kerfiskennitolur class name, overwriting whatever they held.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0015P.AM0015P1 = buffer.AM0015P1Format
            Kerfiskennitolur.ATSIST = adgView.ATSIST
            Kerfiskennitolur.ATSITE = adgView.ATSITE
        End Sub
        ''' <summary>
        ''' keepKeys decides only whether ATSIST is reset; ATSITE is blanked on every call, so a
        ''' caller that keeps keys still loses ATSITE.
        ''' </summary>
        Friend Sub ClearAM0015P1(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If Not keepKeys Then
                Kerfiskennitolur.ATSIST = " "
            End If
            Kerfiskennitolur.ATSITE = "        "
        End Sub
    End Class

    ''' <summary>
    ''' Binds the AM0018P database file to six form values; AMARTAL, AMDAGS and AMTIMI are the three
    ''' that ClearAM0018P1 keeps when keepKeys is True.
    ''' </summary>
    Public Class AM0018P_f : Inherits ASNA.VisualRPG.Runtime.DBFile
        ''' <summary>
        ''' Set only by allocateBuffer. Every populate method goes through its AM0018P1Format view,
        ''' so none of them can run before allocateBuffer has been called; until then buffer is
        ''' Nothing.
        ''' </summary>
        Private buffer As DbBuffers.Kerfiskennitolur_AM0018P
        ''' <summary>
        ''' Two separate objects of the same AM0018P1.Key type, both replaced on every
        ''' allocateBuffer call; being Public, they can be set from outside this class.
        ''' </summary>
        Public KeyAM0018P1 As DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1.Key
        Public KezAM0018P1 As DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1.Key
        ''' <summary>
        ''' Passes the literal "AM0018P" to the DBFile base ahead of the caller's twelve arguments,
        ''' which go through unchanged and in the same order.
        ''' </summary>
        Public Sub New(ByVal LibraryName As String, ByVal FileName As String, ByVal UdVal As Integer, ByVal LabelVal As String, ByVal IsKeyedFileVal As Boolean, ByVal RecLenVal As Integer, ByVal AdditionalInfomation As String, ByVal FileSpecification As String, ByVal ODPName As String, ByVal PrimaryFileVal As Boolean, ByVal IsModifiable As Boolean, ByVal AdapterClosedEvent As Action)
            MyBase.New("AM0018P", LibraryName, FileName, UdVal, LabelVal, IsKeyedFileVal, RecLenVal, AdditionalInfomation, FileSpecification, ODPName, PrimaryFileVal, IsModifiable, AdapterClosedEvent)
        End Sub
        ''' <summary>
        ''' Builds a fresh buffer and fresh KeyAM0018P1 and KezAM0018P1 objects on each call and
        ''' returns the buffer as the AdgDataSet. Any values set on the old key objects are lost
        ''' after a new allocation.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New DbBuffers.Kerfiskennitolur_AM0018P
            KeyAM0018P1 = New DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1.Key
            KezAM0018P1 = New DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1.Key
            Return buffer
        End Function
        ''' <summary>
        ''' Whatever FormatName holds, the same AM0018P1 view receives all six form values.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1 = buffer.AM0018P1Format
            adgView.AMARTAL = Kerfiskennitolur.AMARTAL
            adgView.AMDAGS = Kerfiskennitolur.AMDAGS
            adgView.AMTIMI = Kerfiskennitolur.AMTIMI
            adgView.AMDAGSC = Kerfiskennitolur.AMDAGSC
            adgView.AMFJOLDI = Kerfiskennitolur.AMFJOLDI
            adgView.AMSKRA = Kerfiskennitolur.AMSKRA
        End Sub
        ''' <summary>
        ''' Copies only the named fields. The names are uppercased in place, which also changes the
        ''' caller's array, and then matched exactly with Array.IndexOf. For example, {"amdags",
        ''' "AmTimi"} becomes {"AMDAGS", "AMTIMI"}, so only those two are copied and the other four
        ''' buffer fields keep their earlier contents.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1 = buffer.AM0018P1Format
            Dim c As Integer = 0
            ' Do ... Loop While tests after the first pass, so an empty FieldNames array makes
            ' FieldNames(0) throw IndexOutOfRangeException. A Nothing array, or a Nothing element
            ' reaching ToUpper, throws as well.
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            ' A name matching none of the six literals is passed over without any error.
            If Array.IndexOf(FieldNames, "AMARTAL") >= 0 Then adgView.AMARTAL = Kerfiskennitolur.AMARTAL
            If Array.IndexOf(FieldNames, "AMDAGS") >= 0 Then adgView.AMDAGS = Kerfiskennitolur.AMDAGS
            If Array.IndexOf(FieldNames, "AMTIMI") >= 0 Then adgView.AMTIMI = Kerfiskennitolur.AMTIMI
            If Array.IndexOf(FieldNames, "AMDAGSC") >= 0 Then adgView.AMDAGSC = Kerfiskennitolur.AMDAGSC
            If Array.IndexOf(FieldNames, "AMFJOLDI") >= 0 Then adgView.AMFJOLDI = Kerfiskennitolur.AMFJOLDI
            If Array.IndexOf(FieldNames, "AMSKRA") >= 0 Then adgView.AMSKRA = Kerfiskennitolur.AMSKRA
        End Sub
        ''' <summary>
        ''' Reverse of populateBuffer: all six form values are overwritten from the current AM0018P1
        ''' view, with no trimming or padding.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0018P.AM0018P1 = buffer.AM0018P1Format
            Kerfiskennitolur.AMARTAL = adgView.AMARTAL
            Kerfiskennitolur.AMDAGS = adgView.AMDAGS
            Kerfiskennitolur.AMTIMI = adgView.AMTIMI
            Kerfiskennitolur.AMDAGSC = adgView.AMDAGSC
            Kerfiskennitolur.AMFJOLDI = adgView.AMFJOLDI
            Kerfiskennitolur.AMSKRA = adgView.AMSKRA
        End Sub
        ''' <summary>
        ''' With keepKeys True, AMARTAL, AMDAGS and AMTIMI survive; AMDAGSC, AMFJOLDI and AMSKRA are
        ''' reset on every call.
        ''' </summary>
        Friend Sub ClearAM0018P1(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If Not keepKeys Then
                Kerfiskennitolur.AMARTAL = 0
                Kerfiskennitolur.AMDAGS = 0
                Kerfiskennitolur.AMTIMI = 0
            End If
            ' String fields are reset to blank-filled literals rather than empty strings, and
            ' numeric ones to zero.
            Kerfiskennitolur.AMDAGSC = "          "
            Kerfiskennitolur.AMFJOLDI = 0
            Kerfiskennitolur.AMSKRA = "          "
        End Sub
    End Class

    ''' <summary>
    ''' Same pattern as AM0018P_f for the three AM0050P1 values; ALKENN is the only one that
    ''' ClearAM0050P1 guards with keepKeys.
    ''' </summary>
    Public Class AM0050P_f : Inherits ASNA.VisualRPG.Runtime.DBFile
        Private buffer As DbBuffers.Kerfiskennitolur_AM0050P
        Public KeyAM0050P1 As DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1.Key
        Public KezAM0050P1 As DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1.Key
        Public Sub New(ByVal LibraryName As String, ByVal FileName As String, ByVal UdVal As Integer, ByVal LabelVal As String, ByVal IsKeyedFileVal As Boolean, ByVal RecLenVal As Integer, ByVal AdditionalInfomation As String, ByVal FileSpecification As String, ByVal ODPName As String, ByVal PrimaryFileVal As Boolean, ByVal IsModifiable As Boolean, ByVal AdapterClosedEvent As Action)
            MyBase.New("AM0050P", LibraryName, FileName, UdVal, LabelVal, IsKeyedFileVal, RecLenVal, AdditionalInfomation, FileSpecification, ODPName, PrimaryFileVal, IsModifiable, AdapterClosedEvent)
        End Sub
        ''' <summary>
        ''' As in AM0018P_f, each call replaces the buffer and both key objects and returns the new
        ''' buffer.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New DbBuffers.Kerfiskennitolur_AM0050P
            KeyAM0050P1 = New DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1.Key
            KezAM0050P1 = New DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1.Key
            Return buffer
        End Function
        ''' <summary>
        ''' FormatName does not choose the view; AM0050P1Format is filled on every call.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1 = buffer.AM0050P1Format
            adgView.ALKENN = Kerfiskennitolur.ALKENN
            adgView.ALSNAF = Kerfiskennitolur.ALSNAF
            adgView.ALBNAF = Kerfiskennitolur.ALBNAF
        End Sub
        ''' <summary>
        ''' Uses the same in-place uppercasing and exact matching as AM0018P_f. An empty array
        ''' throws on FieldNames(0) before any name is matched.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1 = buffer.AM0050P1Format
            Dim c As Integer = 0
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            If Array.IndexOf(FieldNames, "ALKENN") >= 0 Then adgView.ALKENN = Kerfiskennitolur.ALKENN
            If Array.IndexOf(FieldNames, "ALSNAF") >= 0 Then adgView.ALSNAF = Kerfiskennitolur.ALSNAF
            If Array.IndexOf(FieldNames, "ALBNAF") >= 0 Then adgView.ALBNAF = Kerfiskennitolur.ALBNAF
        End Sub
        ''' <summary>
        ''' Overwrites ALKENN, ALSNAF and ALBNAF with the buffer values exactly as stored.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As DbBuffers.Kerfiskennitolur_AM0050P.AM0050P1 = buffer.AM0050P1Format
            Kerfiskennitolur.ALKENN = adgView.ALKENN
            Kerfiskennitolur.ALSNAF = adgView.ALSNAF
            Kerfiskennitolur.ALBNAF = adgView.ALBNAF
        End Sub
        ''' <summary>
        ''' ALKENN is zeroed only when keepKeys is False. Both text values are blanked on every
        ''' call, ALBNAF to a much longer blank literal than ALSNAF.
        ''' </summary>
        Friend Sub ClearAM0050P1(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If Not keepKeys Then
                Kerfiskennitolur.ALKENN = 0
            End If
            Kerfiskennitolur.ALSNAF = "                               "
            Kerfiskennitolur.ALBNAF = "                                                                                                                                                      "
        End Sub
    End Class

#End Region

#Region "Memory Files"

    ''' <summary>
    ''' Binds memory file MemFileU1 to fifteen values on the parent form. Eleven are strings that go
    ''' through TrimEnd and AdjustRightLength; xATAldur, xSimi, xAnnall and xRRN1 are copied
    ''' unchanged.
    ''' </summary>
    Private Class MemFileU1_f : Inherits ASNA.VisualRPG.Runtime.MemoryFile
        Private buffer As Kerfiskennitolur_MemFileU1
        ''' <summary>
        ''' The form instance that is read and written. Unlike the database-file classes, this class
        ''' reaches the form only through the instance given to New.
        ''' </summary>
        Private parent As Kerfiskennitolur
        Public Sub New(ByVal parent As Kerfiskennitolur)
            ' Only the memory-file name goes to the base; no library, key or record-length
            ' settings are passed.
            MyBase.New("MemFileU1")
            Me.parent = parent
        End Sub
        ''' <summary>
        ''' Replaces the buffer on each call, so whatever the previous buffer held is no longer
        ''' reachable through this class.
        ''' </summary>
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New Kerfiskennitolur_MemFileU1
            Return buffer
        End Function
        ''' <summary>
        ''' Strips trailing blanks from every string before storing it; leading blanks stay. For
        ''' example, xATKERFI holding "AB" plus eight blanks is stored as "AB".
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As Kerfiskennitolur_MemFileU1.MemFile1Fmt = buffer.MemFile1FmtTable
            ' TrimEnd is called on each form string, so a form string field left as Nothing throws
            ' NullReferenceException here.
            adgView.xATKERFIStrik = parent.xATKERFIStrik.TrimEnd()
            adgView.xATKERFI = parent.xATKERFI.TrimEnd()
            adgView.xATKTALAstrik = parent.xATKTALAstrik.TrimEnd()
            adgView.xATKTALA = parent.xATKTALA.TrimEnd()
            adgView.xATNAFN = parent.xATNAFN.TrimEnd()
            adgView.xATFYRRK = parent.xATFYRRK.TrimEnd()
            adgView.xATFDAGS = parent.xATFDAGS.TrimEnd()
            adgView.xATSKSV = parent.xATSKSV.TrimEnd()
            adgView.xATHEIM = parent.xATHEIM.TrimEnd()
            adgView.xATPONR = parent.xATPONR.TrimEnd()
            ' xATAldur is reset to 0 in ClearMemFile1Fmt and is copied without trimming.
            adgView.xATAldur = parent.xATAldur
            adgView.xATPOFA = parent.xATPOFA.TrimEnd()
            adgView.xSimi = parent.xSimi
            adgView.xAnnall = parent.xAnnall
            adgView.xRRN1 = parent.xRRN1
        End Sub
        ''' <summary>
        ''' Uses the same selection rule as the database-file classes. The literals are the
        ''' uppercased property names, such as "XATKERFISTRIK" for xATKERFIStrik, so any casing of a
        ''' name matches. An empty array throws at FieldNames(0).
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As Kerfiskennitolur_MemFileU1.MemFile1Fmt = buffer.MemFile1FmtTable
            Dim c As Integer = 0
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            If Array.IndexOf(FieldNames, "XATKERFISTRIK") >= 0 Then adgView.xATKERFIStrik = parent.xATKERFIStrik.TrimEnd()
            If Array.IndexOf(FieldNames, "XATKERFI") >= 0 Then adgView.xATKERFI = parent.xATKERFI.TrimEnd()
            If Array.IndexOf(FieldNames, "XATKTALASTRIK") >= 0 Then adgView.xATKTALAstrik = parent.xATKTALAstrik.TrimEnd()
            If Array.IndexOf(FieldNames, "XATKTALA") >= 0 Then adgView.xATKTALA = parent.xATKTALA.TrimEnd()
            If Array.IndexOf(FieldNames, "XATNAFN") >= 0 Then adgView.xATNAFN = parent.xATNAFN.TrimEnd()
            If Array.IndexOf(FieldNames, "XATFYRRK") >= 0 Then adgView.xATFYRRK = parent.xATFYRRK.TrimEnd()
            If Array.IndexOf(FieldNames, "XATFDAGS") >= 0 Then adgView.xATFDAGS = parent.xATFDAGS.TrimEnd()
            If Array.IndexOf(FieldNames, "XATSKSV") >= 0 Then adgView.xATSKSV = parent.xATSKSV.TrimEnd()
            If Array.IndexOf(FieldNames, "XATHEIM") >= 0 Then adgView.xATHEIM = parent.xATHEIM.TrimEnd()
            If Array.IndexOf(FieldNames, "XATPONR") >= 0 Then adgView.xATPONR = parent.xATPONR.TrimEnd()
            If Array.IndexOf(FieldNames, "XATALDUR") >= 0 Then adgView.xATAldur = parent.xATAldur
            If Array.IndexOf(FieldNames, "XATPOFA") >= 0 Then adgView.xATPOFA = parent.xATPOFA.TrimEnd()
            If Array.IndexOf(FieldNames, "XSIMI") >= 0 Then adgView.xSimi = parent.xSimi
            If Array.IndexOf(FieldNames, "XANNALL") >= 0 Then adgView.xAnnall = parent.xAnnall
            If Array.IndexOf(FieldNames, "XRRN1") >= 0 Then adgView.xRRN1 = parent.xRRN1
        End Sub
        ''' <summary>
        ''' Each string goes to AdjustRightLength with its own width. For example, the "AB" stored
        ''' for xATKERFI comes back with width 10, the same width as its ten-blank clear value.
        ''' Changing a width here also means changing the matching literal in ClearMemFile1Fmt.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As Kerfiskennitolur_MemFileU1.MemFile1Fmt = buffer.MemFile1FmtTable
            parent.xATKERFIStrik = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATKERFIStrik, 11)
            parent.xATKERFI = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATKERFI, 10)
            parent.xATKTALAstrik = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATKTALAstrik, 11)
            parent.xATKTALA = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATKTALA, 10)
            parent.xATNAFN = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATNAFN, 31)
            parent.xATFYRRK = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATFYRRK, 10)
            parent.xATFDAGS = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATFDAGS, 8)
            parent.xATSKSV = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATSKSV, 4)
            parent.xATHEIM = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATHEIM, 21)
            parent.xATPONR = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATPONR, 3)
            parent.xATAldur = adgView.xATAldur
            parent.xATPOFA = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xATPOFA, 21)
            parent.xSimi = adgView.xSimi
            parent.xAnnall = adgView.xAnnall
            parent.xRRN1 = adgView.xRRN1
        End Sub
        ''' <summary>
        ''' Only clearAll is checked; when it is False, no field changes. The blank literals
        ''' have the same widths populateFields uses (10 blanks for xATKERFI, 31 for xATNAFN), so
        ''' cleared fields keep their fixed length.
        ''' </summary>
        Friend Sub ClearMemFile1Fmt(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If clearAll Then
                parent.xATKERFIStrik = "           "
                parent.xATKERFI = "          "
                parent.xATKTALAstrik = "           "
                parent.xATKTALA = "          "
                parent.xATNAFN = "                               "
                parent.xATFYRRK = "          "
                parent.xATFDAGS = "        "
                parent.xATSKSV = "    "
                parent.xATHEIM = "                     "
                parent.xATPONR = "   "
                parent.xATAldur = 0
                parent.xATPOFA = "                     "
                parent.xSimi = False
                parent.xAnnall = False
                parent.xRRN1 = 0
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Binds MemFileU2 to five string values and yRRN1 on the parent form, with the same
    ''' trim-on-write and width-on-read handling as MemFileU1_f.
    ''' </summary>
    Private Class MemFileU2_f : Inherits ASNA.VisualRPG.Runtime.MemoryFile
        Private buffer As Kerfiskennitolur_MemFileU2
        Private parent As Kerfiskennitolur
        Public Sub New(ByVal parent As Kerfiskennitolur)
            MyBase.New("MemFileU2")
            Me.parent = parent
        End Sub
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New Kerfiskennitolur_MemFileU2
            Return buffer
        End Function
        ''' <summary>
        ''' A yATSIST holding one blank is stored as an empty string after TrimEnd; populateFields
        ''' passes it back through AdjustRightLength with width 1.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As Kerfiskennitolur_MemFileU2.MemFile2Fmt = buffer.MemFile2FmtTable
            adgView.yATSIMI = parent.yATSIMI.TrimEnd()
            adgView.yTEGUND = parent.yTEGUND.TrimEnd()
            adgView.yATSILY = parent.yATSILY.TrimEnd()
            adgView.yATSIBR = parent.yATSIBR.TrimEnd()
            adgView.yATSIST = parent.yATSIST.TrimEnd()
            adgView.yRRN1 = parent.yRRN1
        End Sub
        ''' <summary>
        ''' An empty FieldNames array throws at FieldNames(0); names other than the six literals are
        ''' passed over.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As Kerfiskennitolur_MemFileU2.MemFile2Fmt = buffer.MemFile2FmtTable
            Dim c As Integer = 0
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            If Array.IndexOf(FieldNames, "YATSIMI") >= 0 Then adgView.yATSIMI = parent.yATSIMI.TrimEnd()
            If Array.IndexOf(FieldNames, "YTEGUND") >= 0 Then adgView.yTEGUND = parent.yTEGUND.TrimEnd()
            If Array.IndexOf(FieldNames, "YATSILY") >= 0 Then adgView.yATSILY = parent.yATSILY.TrimEnd()
            If Array.IndexOf(FieldNames, "YATSIBR") >= 0 Then adgView.yATSIBR = parent.yATSIBR.TrimEnd()
            If Array.IndexOf(FieldNames, "YATSIST") >= 0 Then adgView.yATSIST = parent.yATSIST.TrimEnd()
            If Array.IndexOf(FieldNames, "YRRN1") >= 0 Then adgView.yRRN1 = parent.yRRN1
        End Sub
        ''' <summary>
        ''' yRRN1 is copied without any width handling; only the five strings are adjusted.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As Kerfiskennitolur_MemFileU2.MemFile2Fmt = buffer.MemFile2FmtTable
            parent.yATSIMI = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.yATSIMI, 15)
            parent.yTEGUND = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.yTEGUND, 8)
            parent.yATSILY = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.yATSILY, 40)
            parent.yATSIBR = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.yATSIBR, 8)
            parent.yATSIST = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.yATSIST, 1)
            parent.yRRN1 = adgView.yRRN1
        End Sub
        ''' <summary>
        ''' Only clearAll is checked. The blank literals match the 15, 8, 40, 8 and 1 widths
        ''' used in populateFields.
        ''' </summary>
        Friend Sub ClearMemFile2Fmt(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If clearAll Then
                parent.yATSIMI = "               "
                parent.yTEGUND = "        "
                parent.yATSILY = "                                        "
                parent.yATSIBR = "        "
                parent.yATSIST = " "
                parent.yRRN1 = 0
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Binds MemFileU3 to xAMTEXT, xAMDAGS, xAMSTUS and xAMRRN1 on the parent form. xAMDAGS is a
    ''' separate value from the AMDAGS used by AM0018P_f.
    ''' </summary>
    Private Class MemFileU3_f : Inherits ASNA.VisualRPG.Runtime.MemoryFile
        Private buffer As Kerfiskennitolur_MemFileU3
        Private parent As Kerfiskennitolur
        Public Sub New(ByVal parent As Kerfiskennitolur)
            MyBase.New("MemFileU3")
            Me.parent = parent
        End Sub
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New Kerfiskennitolur_MemFileU3
            Return buffer
        End Function
        ''' <summary>
        ''' Text values lose their trailing blanks. For example, a 50-character xAMTEXT holding
        ''' "ABC" followed by 47 blanks is stored as "ABC".
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As Kerfiskennitolur_MemFileU3.MemFile3Fmt = buffer.MemFile3FmtTable
            adgView.xAMTEXT = parent.xAMTEXT.TrimEnd()
            adgView.xAMDAGS = parent.xAMDAGS.TrimEnd()
            adgView.xAMSTUS = parent.xAMSTUS.TrimEnd()
            adgView.xAMRRN1 = parent.xAMRRN1
        End Sub
        ''' <summary>
        ''' Same in-place uppercasing as the other classes, so the caller's array comes back
        ''' uppercased. An empty array throws at FieldNames(0).
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As Kerfiskennitolur_MemFileU3.MemFile3Fmt = buffer.MemFile3FmtTable
            Dim c As Integer = 0
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            If Array.IndexOf(FieldNames, "XAMTEXT") >= 0 Then adgView.xAMTEXT = parent.xAMTEXT.TrimEnd()
            If Array.IndexOf(FieldNames, "XAMDAGS") >= 0 Then adgView.xAMDAGS = parent.xAMDAGS.TrimEnd()
            If Array.IndexOf(FieldNames, "XAMSTUS") >= 0 Then adgView.xAMSTUS = parent.xAMSTUS.TrimEnd()
            If Array.IndexOf(FieldNames, "XAMRRN1") >= 0 Then adgView.xAMRRN1 = parent.xAMRRN1
        End Sub
        ''' <summary>
        ''' xAMRRN1 is copied as is; the three strings are adjusted to widths 50, 8 and 10.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As Kerfiskennitolur_MemFileU3.MemFile3Fmt = buffer.MemFile3FmtTable
            parent.xAMTEXT = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xAMTEXT, 50)
            parent.xAMDAGS = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xAMDAGS, 8)
            parent.xAMSTUS = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xAMSTUS, 10)
            parent.xAMRRN1 = adgView.xAMRRN1
        End Sub
        ''' <summary>
        ''' Only clearAll is checked. The blank literals match the 50, 8 and 10 widths used in
        ''' populateFields.
        ''' </summary>
        Friend Sub ClearMemFile3Fmt(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If clearAll Then
                parent.xAMTEXT = "                                                  "
                parent.xAMDAGS = "        "
                parent.xAMSTUS = "          "
                parent.xAMRRN1 = 0
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Same binding pattern for MemFileLoggU, except that the buffer type comes from
    ''' MemoryFileBuffers and the view is reached through LoggFormat rather than a ...FmtTable
    ''' property.
    ''' </summary>
    Private Class MemFileLoggU_f : Inherits ASNA.VisualRPG.Runtime.MemoryFile
        Private buffer As MemoryFileBuffers.Kerfiskennitolur_MemFileLoggU
        Private parent As Kerfiskennitolur
        Public Sub New(ByVal parent As Kerfiskennitolur)
            MyBase.New("MemFileLoggU")
            Me.parent = parent
        End Sub
        Protected Overrides Function allocateBuffer() As ASNA.DataGate.Client.AdgDataSet
            buffer = New MemoryFileBuffers.Kerfiskennitolur_MemFileLoggU
            Return buffer
        End Function
        ''' <summary>
        ''' The four strings are trimmed at the end; xALRRN1 is copied unchanged.
        ''' </summary>
        Protected Overrides Sub populateBuffer(ByVal FormatName As String)
            Dim adgView As MemoryFileBuffers.Kerfiskennitolur_MemFileLoggU.MemFileLoggFmtU = buffer.LoggFormat
            adgView.xALTEXT = parent.xALTEXT.TrimEnd()
            adgView.xALDAGS = parent.xALDAGS.TrimEnd()
            adgView.xALSTTT = parent.xALSTTT.TrimEnd()
            adgView.xALSTUS = parent.xALSTUS.TrimEnd()
            adgView.xALRRN1 = parent.xALRRN1
        End Sub
        ''' <summary>
        ''' An empty array throws at FieldNames(0); the five literals match only the exact
        ''' uppercased property names.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal FormatName As String, ByVal FieldNames() As String)
            Dim adgView As MemoryFileBuffers.Kerfiskennitolur_MemFileLoggU.MemFileLoggFmtU = buffer.LoggFormat
            Dim c As Integer = 0
            Do
                FieldNames(c) = FieldNames(c).ToUpper()
                c += 1
            Loop While c < FieldNames.Length
            If Array.IndexOf(FieldNames, "XALTEXT") >= 0 Then adgView.xALTEXT = parent.xALTEXT.TrimEnd()
            If Array.IndexOf(FieldNames, "XALDAGS") >= 0 Then adgView.xALDAGS = parent.xALDAGS.TrimEnd()
            If Array.IndexOf(FieldNames, "XALSTTT") >= 0 Then adgView.xALSTTT = parent.xALSTTT.TrimEnd()
            If Array.IndexOf(FieldNames, "XALSTUS") >= 0 Then adgView.xALSTUS = parent.xALSTUS.TrimEnd()
            If Array.IndexOf(FieldNames, "XALRRN1") >= 0 Then adgView.xALRRN1 = parent.xALRRN1
        End Sub
        ''' <summary>
        ''' xALDAGS and xALSTTT share width 8, xALTEXT is 30 and xALSTUS is 20; xALRRN1 takes the
        ''' buffer value directly.
        ''' </summary>
        Protected Overrides Sub populateFields()
            Dim adgView As MemoryFileBuffers.Kerfiskennitolur_MemFileLoggU.MemFileLoggFmtU = buffer.LoggFormat
            parent.xALTEXT = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xALTEXT, 30)
            parent.xALDAGS = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xALDAGS, 8)
            parent.xALSTTT = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xALSTTT, 8)
            parent.xALSTUS = ASNA.VisualRPG.Runtime.FixedString.AdjustRightLength(adgView.xALSTUS, 20)
            parent.xALRRN1 = adgView.xALRRN1
        End Sub
        ''' <summary>
        ''' Only clearAll is checked. The blank literals match the 30, 8, 8 and 20 widths used
        ''' in populateFields.
        ''' </summary>
        Friend Sub ClearMemFileLoggFmtU(ByVal keepKeys As Boolean, ByVal clearAll As Boolean)
            If clearAll Then
                parent.xALTEXT = "                              "
                parent.xALDAGS = "        "
                parent.xALSTTT = "        "
                parent.xALSTUS = "                    "
                parent.xALRRN1 = 0
            End If
        End Sub
    End Class

#End Region

End Class
End Namespace
