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
        Dim datei As String = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories).OrderByDescending(Function(d) IO.File.GetLastWriteTime(d)).First()
        Try
            Dim werte = XDocument.Load(datei).Descendants("setting").ToDictionary(Function(e) e.Attribute("name").Value, Function(e) e.Element("value").Value.Trim())
            Assert.That(werte("Titel"), [Is].EqualTo("Verträge"))
            Assert.That(werte("FontKlein"), Does.StartWith(My.Settings.FontKlein.Name))
            Assert.That(werte("Breite"), [Is].EqualTo(My.Settings.Breite.ToString(Globalization.CultureInfo.InvariantCulture)))
            Assert.That(werte("MusterFarbe"), [Is].Not.Empty)
        Finally
            IO.File.Delete(datei)
        End Try
    End Sub

    <Test>
    Public Sub BeendenSchließtDasHauptfenster()
        Dim fenster As Form = FormMain
        FormMain.BeendenToolStripMenuItem.PerformClick()
        Assert.That(fenster.IsDisposed, [Is].True)
    End Sub
End Class
