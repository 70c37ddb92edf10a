<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits Form

    Private Sub InitializeComponent()
        Me.Label1 = New Label
        Me.gpsPort = New TextBox
        Me.Label2 = New Label
        Me.gpsBaud = New TextBox
        Me.GroupBox1 = New GroupBox
        Me.RadioButton1 = New RadioButton
        Me.RadioButton2 = New RadioButton
        Me.Label3 = New Label
        Me.txtFavorites = New TextBox
        Me.btnSpeichern = New Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        Me.Label1.Location = New Point(12, 15)
        Me.Label1.Size = New Size(90, 20)
        Me.Label1.Text = "GPS-Port:"
        Me.gpsPort.Location = New Point(110, 12)
        Me.gpsPort.Size = New Size(160, 20)
        Me.Label2.Location = New Point(12, 41)
        Me.Label2.Size = New Size(90, 20)
        Me.Label2.Text = "Baudrate:"
        Me.gpsBaud.Location = New Point(110, 38)
        Me.gpsBaud.Size = New Size(160, 20)
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New Point(12, 66)
        Me.GroupBox1.Size = New Size(258, 70)
        Me.GroupBox1.Text = "Koordinatenformat"
        Me.RadioButton1.Location = New Point(10, 18)
        Me.RadioButton1.Size = New Size(200, 20)
        Me.RadioButton1.Text = "dd.sssss"
        Me.RadioButton2.Location = New Point(10, 42)
        Me.RadioButton2.Size = New Size(200, 20)
        Me.RadioButton2.Text = "dd.mm.mmm"
        '
        Me.Label3.Location = New Point(12, 147)
        Me.Label3.Size = New Size(90, 20)
        Me.Label3.Text = "Favoriten:"
        Me.txtFavorites.Location = New Point(110, 144)
        Me.txtFavorites.Size = New Size(160, 20)
        Me.btnSpeichern.Location = New Point(170, 176)
        Me.btnSpeichern.Size = New Size(100, 25)
        Me.btnSpeichern.Text = "Speichern"
        '
        Me.ClientSize = New Size(284, 213)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.gpsPort, Me.Label2, Me.gpsBaud, Me.GroupBox1, Me.Label3, Me.txtFavorites, Me.btnSpeichern})
        Me.Text = "Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents gpsPort As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents gpsBaud As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFavorites As TextBox
    Friend WithEvents btnSpeichern As Button
End Class
