' Each test runs in its own temporary working directory, where Module1 reads and writes
' FavManExt.xml, against a fresh default instance of Form1.
Public Class Module1Tests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the working directory from
    ''' before the switch to the temporary one.
    ''' </summary>
    Private ReadOnly vorher As String = Environment.CurrentDirectory

    Public Sub New()
        ' A random name under the temp path gives each test its own empty directory, so no
        ' FavManExt.xml is left over from another test.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the default instance disposes it, and the next test's access to My.Forms.Form1
        ' creates a fresh form.
        My.Forms.Form1 = Nothing
        Dim verzeichnis = Environment.CurrentDirectory
        ' The directory must stop being the working directory before it can be deleted along with
        ' its file.
        Environment.CurrentDirectory = vorher
        Directory.Delete(verzeichnis, True)
    End Sub

    Private Shared Sub DateiSchreiben(ByVal format As String)
        ' The attribute values are the ones the load tests expect back in the fields.
        File.WriteAllText("FavManExt.xml", "<Einstellung><GPS Port=""COM3"" Baud=""4800"" Format=""" & format & """ /><MN6 Pfad=""\Favoriten"" /></Einstellung>")
    End Sub

    ''' <summary>
    ''' True checks RadioButton1 and must produce "dd.sssss"; False checks RadioButton2 and must
    ''' produce "dd.mm.mmm".
    ''' </summary>
    <Theory>
    <InlineData(True, "dd.sssss")>
    <InlineData(False, "dd.mm.mmm")>
    Public Sub SpeichernSchreibtDieFelder(ByVal ersteFormat As Boolean, ByVal format As String)
        With My.Forms.Form1
            .gpsPort.Text = "COM3"
            .gpsBaud.Text = "4800"
            .RadioButton1.Checked = ersteFormat
            .RadioButton2.Checked = Not ersteFormat
            .txtFavorites.Text = "\Favoriten"
        End With
        EinstellungSpeichern()

        Dim doc As New XmlDocument()
        doc.Load("FavManExt.xml")
        Dim gps = doc.SelectSingleNode("/Einstellung/GPS")
        Assert.Equal("COM3", gps.Attributes("Port").Value)
        Assert.Equal("4800", gps.Attributes("Baud").Value)
        Assert.Equal(format, gps.Attributes("Format").Value)
        Assert.Equal("\Favoriten", doc.SelectSingleNode("/Einstellung/MN6/@Pfad").Value)
    End Sub

    ''' <summary>
    ''' An unknown format string leaves both radio buttons unchecked.
    ''' </summary>
    <Theory>
    <InlineData("dd.sssss", True, False)>
    <InlineData("dd.mm.mmm", False, True)>
    <InlineData("unbekannt", False, False)>
    Public Sub LadenFuelltDieFelder(ByVal format As String, ByVal erster As Boolean, ByVal zweiter As Boolean)
        DateiSchreiben(format)
        EinstellungLaden()

        With My.Forms.Form1
            Assert.Equal("COM3", .gpsPort.Text)
            Assert.Equal("4800", .gpsBaud.Text)
            Assert.Equal(erster, .RadioButton1.Checked)
            Assert.Equal(zweiter, .RadioButton2.Checked)
            Assert.Equal("\Favoriten", .txtFavorites.Text)
        End With
    End Sub

    <Fact>
    Public Sub LadenEinerAbgebrochenenDateiGibtSieWiederFrei()
        ' The text ends inside the Baud value, so parsing fails with an XmlException.
        File.WriteAllText("FavManExt.xml", "<Einstellung><GPS Port=""COM3"" Baud=""48")
        Assert.Throws(Of XmlException)(Sub() EinstellungLaden())

        ' Saving right after the failed load succeeds only if that load left the file free to be
        ' overwritten.
        EinstellungSpeichern()
        Assert.Contains("<MN6", File.ReadAllText("FavManExt.xml"))
    End Sub

    <Theory>
    <InlineData(True, True)>
    <InlineData(False, True)>
    <InlineData(True, False)>
    Public Sub StartLaedtNurEineVorhandeneDatei(ByVal dateiDa As Boolean, ByVal ganz As Boolean)
        If dateiDa Then DateiSchreiben("dd.mm.mmm")
        ' A save broken off partway leaves a file that ends inside the GPS element.
        If Not ganz Then File.WriteAllText("FavManExt.xml", File.ReadAllText("FavManExt.xml").Remove(30))
        ' The message on a broken file is closed as soon as it shows.
        Dim uhr As New Windows.Forms.Timer With {.Interval = 100, .Enabled = Not ganz}
        ' The timer is enabled only for the broken-file case, where a message box is expected to
        ' block Show.
        AddHandler uhr.Tick, Sub() Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).Last().Close()
        ' Mono catches what the Load handler throws and hands it to Application.ThreadException.
        Dim fehler As Exception = Nothing
        Dim behandler As Threading.ThreadExceptionEventHandler = Sub(s, e) fehler = e.Exception
        AddHandler Windows.Forms.Application.ThreadException, behandler
        ' Show raises Load, so Form1_Load runs here.
        My.Forms.Form1.Show()
        ' Removing the handler keeps it from catching exceptions in later tests.
        RemoveHandler Windows.Forms.Application.ThreadException, behandler
        uhr.Dispose()

        Assert.Null(fehler)

        ' Of the three cases, only an existing, complete file is loaded. Its format "dd.mm.mmm"
        ' checks RadioButton2, and both other cases keep the empty defaults.
        Dim geladen = dateiDa And ganz
        With My.Forms.Form1
            Assert.Equal(If(geladen, "COM3", ""), .gpsPort.Text)
            Assert.Equal(If(geladen, "\Favoriten", ""), .txtFavorites.Text)
            Assert.Equal(geladen, .RadioButton2.Checked)
        End With
    End Sub

End Class
