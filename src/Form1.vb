Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If IO.File.Exists("FavManExt.xml") Then
            Try
                EinstellungLaden()
            Catch ex As Xml.XmlException
                ' A broken file, e.g. after an interrupted save, leaves the fields as they are.
                MsgBox("FavManExt.xml ist fehlerhaft: " + ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeichern.Click
        EinstellungSpeichern()
    End Sub

End Class
