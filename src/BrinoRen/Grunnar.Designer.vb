Namespace BrinoRen
Partial Public Class Grunnar
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents lblSkyring As System.Windows.Forms.Label
    Private WithEvents lblGrunnur As System.Windows.Forms.Label
    Private WithEvents lblThjonn As System.Windows.Forms.Label
    Private WithEvents txtThjonn As System.Windows.Forms.TextBox
    Private WithEvents btnOK As System.Windows.Forms.Button
    Private WithEvents btnExit As System.Windows.Forms.Button

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lblSkyring = New System.Windows.Forms.Label()
        Me.lblGrunnur = New System.Windows.Forms.Label()
        Me.lblThjonn = New System.Windows.Forms.Label()
        Me.txtThjonn = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSkyring
        '
        Me.lblSkyring.Location = New System.Drawing.Point(12, 12)
        Me.lblSkyring.Name = "lblSkyring"
        Me.lblSkyring.Size = New System.Drawing.Size(400, 40)
        Me.lblSkyring.TabIndex = 0
        '
        'lblGrunnur
        '
        Me.lblGrunnur.Location = New System.Drawing.Point(12, 56)
        Me.lblGrunnur.Name = "lblGrunnur"
        Me.lblGrunnur.Size = New System.Drawing.Size(400, 20)
        Me.lblGrunnur.TabIndex = 1
        Me.lblGrunnur.Text = "Gagnagrunnur: *Public/FERLI-WinServer"
        '
        'lblThjonn
        '
        Me.lblThjonn.Location = New System.Drawing.Point(12, 84)
        Me.lblThjonn.Name = "lblThjonn"
        Me.lblThjonn.Size = New System.Drawing.Size(100, 20)
        Me.lblThjonn.TabIndex = 2
        Me.lblThjonn.Text = "Netþjónn:"
        '
        'txtThjonn
        '
        Me.txtThjonn.Location = New System.Drawing.Point(112, 82)
        Me.txtThjonn.Name = "txtThjonn"
        Me.txtThjonn.Size = New System.Drawing.Size(300, 20)
        Me.txtThjonn.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 116)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(87, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "Í lagi"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(325, 116)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(87, 25)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Hætta við"
        '
        'Grunnar
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(424, 153)
        Me.Controls.Add(Me.lblSkyring)
        Me.Controls.Add(Me.lblGrunnur)
        Me.Controls.Add(Me.lblThjonn)
        Me.Controls.Add(Me.txtThjonn)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Grunnar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DataGate-gagnagrunnstenging"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
End Namespace
