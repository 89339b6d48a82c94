Imports System.Threading
Imports ASNA.DataGate.Common
Imports ASNA.DataGate.Client
Imports ASNA.VisualRPG.Runtime

Namespace BrinoRen
''' <summary>
''' Main window: one button for each register, each opened with ShowDialog. Globals ends the
''' program when it closes. At load it reads the user file AM0065P for the user running the
''' program and keeps ANLEYFI in Globals.xgblBirtaLogg ("J" shows the registers' view log).
''' </summary>
Partial Public Class Talnefen

    ''' <summary>
    ''' Form-side copies of the AM0065P1 record fields: populateFields fills them after each read,
    ''' and populateBuffer writes them back into the record buffer.
    ''' </summary>
    <CharTypeAttribute(30)> Private ANUSER As String  'Notandi
    <CharTypeAttribute(1)> Private ANLEYFI As String  'Leyfi til að sjá skoðunarlogg

    ''' <summary>
    ''' Declared as the DBFile base type, so Load casts it to AM0065P_f to reach the key.
    ''' </summary>
    Private AM0065P As DBFile

    Public Sub New()
        ' The form passes itself in so the buffer methods below can read and write its ANUSER and
        ' ANLEYFI fields; the remaining arguments go unchanged to the DBFile constructor under the
        ' file name AM0065P.
        AM0065P = New AM0065P_f(Me, "AMFIL/AM0065P", "*FIRST", -1, "*FILE", True, -2, "*NONE", "*NONE", "*NAME", False, True, Nothing)
        InitializeComponent()
        Me.Font = SystemFonts.IconTitleFont
    End Sub

    Private Sub Talnefen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Opened read-only for one lookup and closed again at the end of Load.
        AM0065P.Open(Globals.FerliDB, AccessMode.Read, False, False, ServerCursors.Default)
        ' The user name is trimmed and then brought to the 30-character width of ANUSER before it
        ' is used as the key.
        TryCast(AM0065P, AM0065P_f).KeyAM0065P1.ANUSER = FixedString.AdjustRightLength(Environment.UserName.Trim(), 30)
        ' Only the first key part takes part in the lookup.
        TryCast(AM0065P, AM0065P_f).KeyAM0065P1.KeyPartCount = 1
        AM0065P.ChainKey("*FILE", TryCast(AM0065P, AM0065P_f).KeyAM0065P1, False)
        ' The found status of ChainKey is read from the thread's "%notfound" data slot; when no
        ' record matches, Globals.xgblBirtaLogg keeps whatever value it already had.
        If Not Convert.ToBoolean(Thread.GetData(Thread.GetNamedDataSlot("%notfound"))) Then
            ' ANLEYFI holds the record's value here because the read copied the buffer into the
            ' form through populateFields.
            Globals.xgblBirtaLogg = ANLEYFI
        End If
        AM0065P.Close()
    End Sub

    Private Sub btnHorfinna_Click(sender As Object, e As EventArgs) Handles btnHorfinna.Click
        ' Each click creates a new dialog, and ShowDialog blocks until the user closes it.
        Dim Horfinna1 As Horfinna = New Horfinna
        Call Horfinna1.ShowDialog()
    End Sub

    Private Sub btnKerfiskennitolur_Click(sender As Object, e As EventArgs) Handles btnKerfiskennitolur.Click
        Dim Kerfiskennitolur1 As Kerfiskennitolur = New Kerfiskennitolur
        Call Kerfiskennitolur1.ShowDialog()
    End Sub

    Private Sub btnUtangards_Click(sender As Object, e As EventArgs) Handles btnUtangards.Click
        Dim Utangards1 As Utangards = New Utangards
        Call Utangards1.ShowDialog()
    End Sub

    Private Sub btnPostnumer_Click(sender As Object, e As EventArgs) Handles btnPostnumer.Click
        Dim Postnumer1 As Postnumer = New Postnumer
        Call Postnumer1.ShowDialog()
    End Sub

    Private Sub btnSveitarfelag_Click(sender As Object, e As EventArgs) Handles btnSveitarfelag.Click
        Dim Sveitarfelag1 As Sveitarfelag = New Sveitarfelag
        Call Sveitarfelag1.ShowDialog()
    End Sub

    Private Class AM0065P_f
        Inherits DBFile
        Private buffer As FileBuffers.Talnefen_AM0065P
        Private parent As Talnefen
        Public KeyAM0065P1 As FileBuffers.Talnefen_AM0065P.AM0065P1.Key

        Public Sub New(ByVal t As Talnefen, ByVal library As String, ByVal jrn As String, ByVal minEntLen As Integer, ByVal memberName As String, ByVal grantUpdate As Boolean, ByVal commitment As Integer, ByVal whereCondition As String, ByVal orderBy As String, ByVal namingConv As String,
                                ByVal activateGroup As Boolean, ByVal ignoreOpenException As Boolean, ByVal errorHandler As Action)
            MyBase.New("AM0065P", library, jrn, minEntLen, memberName, grantUpdate, commitment, whereCondition, orderBy, namingConv, activateGroup, ignoreOpenException, errorHandler)
            parent = t
        End Sub

        Protected Overrides Function allocateBuffer() As AdgDataSet
            buffer = New FileBuffers.Talnefen_AM0065P()
            ' KeyAM0065P1 is assigned only here, so it stays Nothing until the buffer has been
            ' allocated.
            KeyAM0065P1 = New FileBuffers.Talnefen_AM0065P.AM0065P1.Key()
            Return buffer
        End Function

        Protected Overrides Sub populateBuffer(ByVal format As String)
            With buffer.AM0065P1Format
                .ANUSER = parent.ANUSER
                .ANLEYFI = parent.ANLEYFI
            End With
        End Sub

        ''' <summary>
        ''' The eligibleFields list is ignored, so every field is copied.
        ''' </summary>
        Protected Overrides Sub populateBufferWithFields(ByVal format As String, ByVal eligibleFields() As String)
            populateBuffer(format)
        End Sub

        ''' <summary>
        ''' Runs after a read and moves record values into the form's fields, the reverse of
        ''' populateBuffer.
        ''' </summary>
        Protected Overrides Sub populateFields()
            With buffer.AM0065P1Format
                parent.ANUSER = .ANUSER
                parent.ANLEYFI = .ANLEYFI
            End With
        End Sub
    End Class

End Class
End Namespace
