<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.gpsPort = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.gpsBaud = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFavorites = New System.Windows.Forms.TextBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "GPS-Port:"
        Me.gpsPort.Location = New System.Drawing.Point(110, 12)
        Me.gpsPort.Size = New System.Drawing.Size(160, 20)
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "Baudrate:"
        Me.gpsBaud.Location = New System.Drawing.Point(110, 38)
        Me.gpsBaud.Size = New System.Drawing.Size(160, 20)
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox1.Size = New System.Drawing.Size(258, 70)
        Me.GroupBox1.Text = "Koordinatenformat"
        Me.RadioButton1.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton1.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton1.Text = "dd.sssss"
        Me.RadioButton2.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton2.Size = New System.Drawing.Size(200, 20)
        Me.RadioButton2.Text = "dd.mm.mmm"
        '
        Me.Label3.Location = New System.Drawing.Point(12, 147)
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Favoriten:"
        Me.txtFavorites.Location = New System.Drawing.Point(110, 144)
        Me.txtFavorites.Size = New System.Drawing.Size(160, 20)
        Me.btnSpeichern.Location = New System.Drawing.Point(170, 176)
        Me.btnSpeichern.Size = New System.Drawing.Size(100, 25)
        Me.btnSpeichern.Text = "Speichern"
        '
        Me.ClientSize = New System.Drawing.Size(284, 213)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.gpsPort, Me.Label2, Me.gpsBaud, Me.GroupBox1, Me.Label3, Me.txtFavorites, Me.btnSpeichern})
        Me.Text = "Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gpsPort As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gpsBaud As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFavorites As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
End Class
