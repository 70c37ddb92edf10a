Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If IO.File.Exists("FavManExt.xml") Then EinstellungLaden()
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeichern.Click
        EinstellungSpeichern()
    End Sub

End Class
