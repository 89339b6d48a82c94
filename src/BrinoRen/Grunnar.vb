Imports ASNA.DataGate.Providers

Namespace BrinoRen
''' <summary>
''' Creates or mends the database name *Public/FERLI-WinServer. Globals.xgblFannGrunn says which
''' ("EkkiTil   ": no name found; "Rangur    ": the name exists but would not open); on OK
''' Globals.xgblTilBaka becomes "OK", which lets Globals open the main window.
''' </summary>
Partial Public Class Grunnar

    Private Const GrunnNafn As String = "*Public/FERLI-WinServer"

    Public Sub New()
        InitializeComponent()
        Me.Font = SystemFonts.IconTitleFont
    End Sub

    Private Sub Grunnar_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Globals.xgblFannGrunn = "Rangur    " Then
            lblSkyring.Text = "Gagnagrunnstengingin finnst en ekki tókst að tengjast: leiðréttu netþjóninn."
            txtThjonn.Text = New DatabaseName(GrunnNafn).Server
        Else
            lblSkyring.Text = "Engin gagnagrunnstenging fannst: gefðu upp netþjón til að stofna hana."
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If txtThjonn.Text.Trim() = "" Then
            MessageBox.Show("Vantar netþjón", "Villa", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtThjonn.Focus()
            Return
        End If
        Dim Grunnur As New DatabaseName(GrunnNafn)
        Grunnur.Server = txtThjonn.Text.Trim()
        Grunnur.Save()
        Globals.xgblTilBaka = "OK"
        Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

End Class
End Namespace
