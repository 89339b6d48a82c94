' Runs program startup: Main shows the Upphafsmynd form, and CheckDataBases then looks for a
' DataGate database name matching FERLI-WinServer before opening the shared FerliDB connection.
' When the name is missing or the open fails, the user can run the Grunnar dialog and retry, and a
' successful open leads to the modal Talnefen dialog. The shared constructor builds FerliDB and
' pads the shared string fields before Main touches them. Indicator fields use the characters "0"
' and "1" as flags, and cancelled or failed steps call Application.Exit.
#Disable Warning BC42105, BC42106, BC42107, BC42353


Imports ASNA.DataGate.Providers
Imports ASNA.VisualRPG.Runtime


Namespace BrinoRen
Public Class Globals

    Protected Ind_Array As Char()
    Protected Ind1 As Char
    Protected Ind2 As Char
    Public Shared FerliDB As Database
    Public Shared Upphafsmynd As Upphafsmynd
    Public Shared DbTenging As String
    Public Shared DbFound As Char
    Public Shared ErrorIndicator As Char
    Public Shared DbNames As String()
    Public Shared xgblTilBaka As String
    Public Shared xgblFannGrunn As String
    Public Shared xgblTimerTimi As Decimal
    Public Shared xgblTimerTimi2 As Decimal
    Public Shared xgblKennitala As Decimal
    Public Shared xgblFjolsk As Decimal
    Public Shared xgblMaki As Decimal
    Public Shared xgblVinnuKtala As Decimal
    Public Shared xgblFjolskLeit As Decimal
    Public Shared xgblKyn As String
    Public Shared xgblEink As String
    Public Shared xgblFart As Decimal
    Public Shared xgblDalkur As Decimal
    Public Shared xgblLoghForeldri As Decimal
    Public Shared xgblBusetuForeldri As Decimal
    Public Shared xgblBirtaLogg As String
    Public Shared xgblBirtaKerfisk As String
    Public Shared xgblBirtaUtang As String
    Public Shared xgblBirtaForsja As String
    Public Shared xgblForsjaFjoldi As Decimal

    Public Sub New()
        Ind1 = "0"c
        Ind2 = "0"c
        ' New Char(99) gives 100 slots, indexes 0 to 99, each set to "0".
        Ind_Array = New Char(99) {}
        For i As Integer = 0 To 99
            Ind_Array(i) = "0"c
        Next
    End Sub

    <System.STAThread>
    Public Shared Sub Main(ByVal Args As String())
        ' 30 * (60 * 1000) evaluates to 1,800,000.
        xgblTimerTimi2 = 30 * ( 60 * 1000 )
        Upphafsmynd = New Upphafsmynd
        ' Show is modeless and returns at once, so CheckDataBases runs while the form stays up.
        Upphafsmynd.Show()
        CheckDataBases()
        ' ShowDialog blocks, so this close happens only after every dialog opened by
        ' CheckDataBases has been dismissed.
        FerliDB.Close()
        System.Windows.Forms.Application.Exit()
    End Sub


    Private Shared Sub CheckDataBases()
        Dim dbn As String
        Dim Rta_DB As Decimal
        Dim dbnam As String

        DbFound = "0"c
        DbNames = DatabaseName.GetNames(true)
        For Each strdbname As String In DbNames
            ' A Nothing entry ends the scan, so names listed after it are never checked.
            If strdbname Is Nothing Then Exit For
            dbnam = strdbname
            dbn = dbnam.ToUpper().Trim()

            ' dbn is already upper-cased and trimmed, so "*Public/FERLI-WinServer" becomes
            ' "*PUBLIC/FERLI-WINSERVER" and matches.
            Select Case dbn.Trim
            Case "FERLI-WINSERVER", "*PUBLIC/FERLI-WINSERVER"
                DbFound = "1"c
            End Select
        Next

        If DbFound = "0"c Then
            Rta_DB = CInt(System.Windows.Forms.MessageBox.Show( "Ekki fannst gagnagrunnstenging við grunninn, þurfum að stofna" , "Stofna þarf DataGate-gagnagrunnstengingu ! " , System.Windows.Forms.MessageBoxButtons.OKCancel , System.Windows.Forms.MessageBoxIcon.Exclamation , System.Windows.Forms.MessageBoxDefaultButton.Button1 ))
            ' DialogResult.OK converts to 1 and Cancel to 2, so only the OK button continues.
            If Rta_DB = 1 Then
                ' Each value written here keeps the 10-character width that the shared constructor
                ' gives this field.
                xgblFannGrunn = "EkkiTil   "
                Dim Grunnar1 As Grunnar = New Grunnar
                Call Grunnar1.ShowDialog()
                ' The field starts as two spaces, so unless the dialog sets it to "OK" the program
                ' exits.
                If ( xgblTilBaka.ToString() = "OK") Then
                    Call FerliDB.Open( ErrorIndicator )
                    ' Open reports failure by leaving "1" in ErrorIndicator.
                    If ErrorIndicator = "1"c Then
                        System.Windows.Forms.Application.Exit()
                        Return
                    End If
                    Upphafsmynd.Hide()
                    Dim Talnefen1 As Talnefen = New Talnefen
                    Call Talnefen1.ShowDialog()
                Else
                    System.Windows.Forms.Application.Exit()
                End If
            Else
                System.Windows.Forms.Application.Exit()
            End If
        End If

        ' DbFound is still "0" after the branch above, so this block runs only when the name was
        ' found.
        If DbFound = "1"c Then
            Call FerliDB.Open( ErrorIndicator )
            If ErrorIndicator = "1"c Then
                Rta_DB = CInt(System.Windows.Forms.MessageBox.Show( "Ekki tókst að tengjast grunninum, þurfum að laga !" , "Laga þarf gagnagrunnstengingu ! " , System.Windows.Forms.MessageBoxButtons.OKCancel , System.Windows.Forms.MessageBoxIcon.Exclamation , System.Windows.Forms.MessageBoxDefaultButton.Button1 ))
                If Rta_DB = 1 Then
                    xgblFannGrunn = "Rangur    "
                    Dim Grunnar2 As Grunnar = New Grunnar
                    Call Grunnar2.ShowDialog()
                    If ( xgblTilBaka.ToString() = "OK") Then
                        Call FerliDB.Open( ErrorIndicator )
                        If ErrorIndicator = "1"c Then
                            System.Windows.Forms.Application.Exit()
                            Return
                        End If
                        Upphafsmynd.Hide()
                        Dim Talnefen1 As Talnefen = New Talnefen
                        Call Talnefen1.ShowDialog()
                    Else
                        System.Windows.Forms.Application.Exit()
                    End If

                Else
                    System.Windows.Forms.Application.Exit()
                End If

            Else
                ' Keeps Upphafsmynd visible for about one second before it is hidden.
                System.Threading.Thread.Sleep( 1000 )
                Upphafsmynd.Hide()
                Dim Talnefen2 As Talnefen = New Talnefen
                Call Talnefen2.ShowDialog()
            End If

        End If

    End Sub

    Shared Sub New()
        ' Runs before any shared member is first used, so Main always finds FerliDB constructed
        ' but not yet opened.
        FerliDB = New Database( "*Public/FERLI-WinServer" , VirtualTerminal.Undefined , OpenAccessDspF.Undefined )
        DbFound = "0"c
        ErrorIndicator = "0"c
        xgblTilBaka = "  "
        xgblFannGrunn = "          "
        xgblKyn = " "
        xgblEink = " "
        xgblBirtaLogg = " "
        xgblBirtaKerfisk = " "
        xgblBirtaUtang = " "
        xgblBirtaForsja = " "

    End Sub

End Class
End Namespace
#Enable Warning BC42105, BC42106, BC42107, BC42353
