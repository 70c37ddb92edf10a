' Saves the GPS port, baud rate, coordinate format and favourites path from Form1's fields into
' FavManExt.xml, and loads them back. EinstellungSpeichern writes a root element holding a GPS
' element and an MN6 element, with every value stored as an attribute. EinstellungLaden walks
' every node in the file and matches attributes by name only, so it relies on the attribute names
' the save routine writes rather than on element nesting.
Imports System.Xml
Imports System.Text

Module Module1

    Public Sub EinstellungSpeichern()
        ' Any existing file of this name is replaced, and the text is written as UTF-16.
        Dim tw As New System.Xml.XmlTextWriter("FavManExt.xml", Encoding.Unicode)
        With tw
            .Formatting = Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()
            .WriteStartElement("Einstellung")

            .WriteStartElement("GPS")
            .WriteAttributeString("Port", Form1.gpsPort.Text)
            .WriteAttributeString("Baud", Form1.gpsBaud.Text)
            ' The format is stored as one of two fixed strings, chosen by RadioButton1; the loader
            ' maps exactly these strings back to the radio buttons.
            .WriteAttributeString("Format", IIf(Form1.RadioButton1.Checked, "dd.sssss", "dd.mm.mmm"))
            .WriteEndElement()

            .WriteStartElement("MN6")
            .WriteAttributeString("Pfad", Form1.txtFavorites.Text)
            .WriteEndElement()

            .WriteEndElement()
            .Close()
        End With
    End Sub
    Public Sub EinstellungLaden()
        Dim ltr As New XmlTextReader("FavManExt.xml")

        With ltr
            Try
                Do While .Read()
                    Select Case .NodeType
                        Case XmlNodeType.Element
                            If .AttributeCount > 0 Then
                                ' sind Attribute vorhanden?
                                ' alle Attribute durchlaufen und bearbeiten:
                                Do While .MoveToNextAttribute()
                                    Select Case .Name
                                        Case "Port"
                                            Form1.gpsPort.Text = .Value
                                        Case "Baud"
                                            Form1.gpsBaud.Text = .Value
                                        Case "Format"
                                            ' A value other than the two known strings leaves both
                                            ' radio buttons unchanged.
                                            Select Case .Value
                                                Case "dd.mm.mmm"
                                                    Form1.RadioButton2.Checked = True
                                                Case "dd.sssss"
                                                    Form1.RadioButton1.Checked = True
                                            End Select
                                        Case "Pfad"
                                            Form1.txtFavorites.Text = .Value
                                    End Select
                                Loop
                            End If
                        ' A file written by EinstellungSpeichern holds no text or comment nodes,
                        ' because all its values are attributes.
                        Case XmlNodeType.Text
                            'Text
                            MsgBox("Es folgt ein Text: " + .Value)
                        Case XmlNodeType.Comment
                            'Kommentar
                            MsgBox("Es folgt ein Kommentar: " + .Value)
                    End Select
                Loop
            Finally
                .Close()
            End Try
        End With

    End Sub

End Module
