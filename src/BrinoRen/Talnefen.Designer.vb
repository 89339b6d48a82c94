Namespace BrinoRen
Partial Public Class Talnefen
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents btnHorfinna As System.Windows.Forms.Button
    Private WithEvents btnKerfiskennitolur As System.Windows.Forms.Button
    Private WithEvents btnUtangards As System.Windows.Forms.Button
    Private WithEvents btnPostnumer As System.Windows.Forms.Button
    Private WithEvents btnSveitarfelag As System.Windows.Forms.Button

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.btnHorfinna = New System.Windows.Forms.Button()
        Me.btnKerfiskennitolur = New System.Windows.Forms.Button()
        Me.btnUtangards = New System.Windows.Forms.Button()
        Me.btnPostnumer = New System.Windows.Forms.Button()
        Me.btnSveitarfelag = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnHorfinna
        '
        Me.btnHorfinna.Location = New System.Drawing.Point(24, 24)
        Me.btnHorfinna.Name = "btnHorfinna"
        Me.btnHorfinna.Size = New System.Drawing.Size(220, 30)
        Me.btnHorfinna.TabIndex = 0
        Me.btnHorfinna.Text = "Horfinna-skrá"
        '
        'btnKerfiskennitolur
        '
        Me.btnKerfiskennitolur.Location = New System.Drawing.Point(24, 64)
        Me.btnKerfiskennitolur.Name = "btnKerfiskennitolur"
        Me.btnKerfiskennitolur.Size = New System.Drawing.Size(220, 30)
        Me.btnKerfiskennitolur.TabIndex = 1
        Me.btnKerfiskennitolur.Text = "Kerfiskennitölur"
        '
        'btnUtangards
        '
        Me.btnUtangards.Location = New System.Drawing.Point(24, 104)
        Me.btnUtangards.Name = "btnUtangards"
        Me.btnUtangards.Size = New System.Drawing.Size(220, 30)
        Me.btnUtangards.TabIndex = 2
        Me.btnUtangards.Text = "Utangarðsskrá einstaklinga"
        '
        'btnPostnumer
        '
        Me.btnPostnumer.Location = New System.Drawing.Point(24, 144)
        Me.btnPostnumer.Name = "btnPostnumer"
        Me.btnPostnumer.Size = New System.Drawing.Size(220, 30)
        Me.btnPostnumer.TabIndex = 3
        Me.btnPostnumer.Text = "Póstnúmer"
        '
        'btnSveitarfelag
        '
        Me.btnSveitarfelag.Location = New System.Drawing.Point(24, 184)
        Me.btnSveitarfelag.Name = "btnSveitarfelag"
        Me.btnSveitarfelag.Size = New System.Drawing.Size(220, 30)
        Me.btnSveitarfelag.TabIndex = 4
        Me.btnSveitarfelag.Text = "Sveitarfélög"
        '
        'Talnefen
        '
        Me.ClientSize = New System.Drawing.Size(268, 238)
        Me.Controls.Add(Me.btnHorfinna)
        Me.Controls.Add(Me.btnKerfiskennitolur)
        Me.Controls.Add(Me.btnUtangards)
        Me.Controls.Add(Me.btnPostnumer)
        Me.Controls.Add(Me.btnSveitarfelag)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Talnefen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Þjóðarsýn"
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
