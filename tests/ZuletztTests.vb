''' <summary>
''' Runs last (fixtures run in name order): the settings saved on exit, then Datei > Beenden.
''' </summary>
<TestFixture>
Public Class ZuletztTests
    Inherits Programm

    <Test>
    Public Sub AlleEinstellungenWerdenMitIhremWertGespeichert()
        My.Settings.Titel = "Verträge"
        My.Settings.Save()
        ' The newest user.config anywhere under LocalApplicationData is taken as the file Save
        ' just wrote.
        Dim datei As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories).OrderByDescending(Function(d) IO.File.GetLastWriteTime(d)).First()
        Try
            ' Keyed by the setting's name attribute, with the value trimmed of surrounding
            ' whitespace; a name written twice would make ToDictionary throw.
            Dim werte = XDocument.Load(datei).Descendants("setting").ToDictionary(Function(e) e.Attribute("name").Value, Function(e) e.Element("value").Value.Trim())
            Assert.That(werte("Titel"), [Is].EqualTo("Verträge"))
            Assert.That(werte("FontKlein"), Does.StartWith(My.Settings.FontKlein.Name))
            ' Numbers are stored culture-free, so the expected text uses InvariantCulture.
            Assert.That(werte("Breite"), [Is].EqualTo(My.Settings.Breite.ToString(Globalization.CultureInfo.InvariantCulture)))
            Assert.That(werte("MusterFarbe"), [Is].Not.Empty)
        Finally
            ' Deleted even when an assertion fails, so later starts read no leftover values.
            IO.File.Delete(datei)
        End Try
    End Sub

    <Test>
    Public Sub BeendenUndNeustartLädtDieGespeichertenBilder()
        My.Settings.Bildpfad = IO.Path.Combine(prg.PfadMuster, "SF_Muster0001.jpg")
        My.Settings.HintergrundArt = 3
        My.Settings.HintergrundFile = IO.Path.Combine(prg.PfadMuster, "SF_Muster0002.jpg")
        My.Settings.MusterFile = IO.Path.Combine(prg.PfadMuster, "SF_Muster0003.jpg")
        Dim fenster As Form = FormMain
        ' Neustart leaves fenster, the old FormMain, disposed; the next FormMain access gets a new
        ' instance.
        Neustart()
        Assert.That(fenster.IsDisposed, [Is].True)
        Assert.That(prg.Bild, [Is].Not.Null)
        Assert.That(prg.bildMuster, [Is].Not.Null)
        ' A pixel near the lower left corner of the preview must match the background picture's
        ' pixel at (3, 3), showing that background type 3 was drawn from HintergrundFile.
        Dim ecke As Color = prg.BmpText.GetPixel(3, prg.BmpText.Height - 3)
        Assert.That(ecke.ToArgb, [Is].EqualTo(CType(prg.bildHintergrund, Bitmap).GetPixel(3, 3).ToArgb))

        ' A picture whose file is gone stays away, without a message.
        My.Settings.Bildpfad = IO.Path.Combine(prg.PfadMuster, "gibt-es-nicht.jpg")
        Neustart()
        Assert.That(prg.Bild, [Is].Null)
        ' Clearing the picture settings keeps them from being saved into the next start.
        My.Settings.Bildpfad = ""
        My.Settings.HintergrundArt = 0
        My.Settings.HintergrundFile = ""
        My.Settings.MusterFile = ""
        FormMain.BeendenToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Datei > Beenden, then a new start, which begins without prg as a new process does.
    ''' </summary>
    Private Sub Neustart()
        FormMain.BeendenToolStripMenuItem.PerformClick()
        ' With prg cleared, ProgrammStarten starts without the previous run's data.
        prg = Nothing
        ProgrammStarten()
    End Sub
End Class
