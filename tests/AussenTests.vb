Imports System.IO

''' <summary>
''' What reaches outside the program: the vendor's update and pattern server (stubs/Webserver,
''' through http_proxy), the print preview and the printer (CUPS-PDF).
''' </summary>
<TestFixture>
Public Class AussenTests
    Inherits Programm

    Private server As Process

    <OneTimeSetUp>
    Public Sub ServerStarten()
        Dim stubs As String = Path.GetFullPath(Path.Combine(My.Application.Info.DirectoryPath, "..", "..", "..", "..", "stubs", "Webserver"))
        server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(stubs, "bin", "Debug", "net48", "Webserver.exe") & """ 8089 """ & Path.Combine(stubs, "www") & """") With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            Try
                Using verbindung As New Net.Sockets.TcpClient("127.0.0.1", 8089)
                End Using
                Exit For
            Catch ex As Exception
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    <OneTimeTearDown>
    Public Sub ServerStoppen()
        If Not server.HasExited Then server.Kill()
    End Sub

    <Test>
    Public Sub UpdateSucheFindetDieNeuereVersion()
        BeiDialog(Of FormUpdate)(Sub() FormMain.NachUpdatesSuchenToolStripMenuItem.PerformClick(),
                                 Sub(f)
                                     Assert.That(f.LabelVersion.Text, Does.Contain("4.5"))
                                     Assert.That(f.TextBoxNews.Text, [Is].EqualTo("Version 4.5: Registerblätter mit eigenen Farben."))
                                     Assert.That(f.LabelPreis.Text, Does.Contain("19,90 EUR"))
                                     Assert.That(f.ButtonDownload.Enabled, [Is].True)
                                     f.ButtonSchließen.PerformClick()
                                 End Sub)
        Assert.That(prg.VersionAktuell, [Is].EqualTo("4.2"))
        Assert.That(My.Settings.UpdateVorhanden, [Is].EqualTo("4.5"))
        Assert.That(My.Settings.UpdatePfad, [Is].EqualTo("http://www.vendor.example/download/Ordnerlabel45.exe"))
        Assert.That(FormMain.ButtonUpdate.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub UpdateSucheOhneServerFälltZurück()
        server.Kill()
        server.WaitForExit()
        Try
            Assert.That(prg.GetUpdate(), [Is].False)
            ' Without the server the menu opens no dialog; the update page fails quietly here.
            FormMain.NachUpdatesSuchenToolStripMenuItem.PerformClick()
        Finally
            ServerStarten()
        End Try
    End Sub

    <Test>
    Public Sub MusterHerunterladen()
        Dim link As LinkLabel = FormMain.LinkLabelMusterladen
        Try
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
            Assert.That(File.Exists(prg.PfadMuster & "SF_Muster0005.jpg"), [Is].True)
            Assert.That(File.Exists(prg.PfadMuster & "SF_MusterKlein0006.jpg"), [Is].True)
            Assert.That(prg.Muster.GetUpperBound(0), [Is].EqualTo(6))
            Assert.That(My.Settings.MusterBild, [Is].EqualTo(6))
            Assert.That(link.Visible, [Is].False)
        Finally
            For Each n As String In {"SF_Muster0005.jpg", "SF_MusterKlein0005.jpg", "SF_Muster0006.jpg", "SF_MusterKlein0006.jpg"}
                File.Delete(prg.PfadMuster & n)
            Next
            ReDim Preserve prg.Muster(4)
            My.Settings.MusterBild = 0
            link.Visible = True
        End Try
    End Sub

    <Test>
    Public Sub VorschauZeichnetDieSeite()
        Dim seiten As Integer = 0
        Dim zählen As Printing.PrintPageEventHandler = Sub() seiten += 1
        AddHandler FormDrucken.PrintDocument1.PrintPage, zählen
        Try
            BeiDialog(Sub() FormMain.ButtonVorschau.PerformClick(), Function(f) TypeOf f Is PrintPreviewDialog,
                      Sub(f)
                          Warten(1500)
                          f.Close()
                      End Sub)
        Finally
            RemoveHandler FormDrucken.PrintDocument1.PrintPage, zählen
        End Try
        Assert.That(seiten, [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub ZweiLabelsUndDasRegisterblattDrucken()
        Dim ordner As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        Assert.That(Drucken(ordner, 2), [Is].EqualTo(1))
        VorschauDrucktNicht(Sub() FormMain.ButtonVorschau.PerformClick())
        FormMain.TabControl1.SelectedIndex = 1
        Assert.That(Drucken(ordner, 1), [Is].EqualTo(13))
        BeiDialog(Of FormDrucken)(Sub() FormMain.ButtonDrucken.PerformClick(),
                                  Sub(f)
                                      VorschauDrucktNicht(Sub() f.ButtonVorschau.PerformClick())
                                      f.ButtonAbbruch.PerformClick()
                                  End Sub)
    End Sub

    ''' <summary>
    ''' Runs aktion, which opens the print preview, lets it draw and closes it: the printer must get
    ''' no job. The preview's error box is closed, so that the test fails instead of hanging.
    ''' </summary>
    Private Sub VorschauDrucktNicht(ByVal aktion As Action)
        Dim aufträge As Integer = Druckaufträge()
        Dim wächter As New Timer With {.Interval = 100}
        AddHandler wächter.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Text = "Error").ToArray()
                                         f.Close()
                                     Next
                                 End Sub
        wächter.Start()
        Try
            BeiDialog(aktion, Function(f) TypeOf f Is PrintPreviewDialog,
                      Sub(f)
                          Warten(1500)
                          f.Close()
                      End Sub)
        Finally
            wächter.Dispose()
        End Try
        Assert.That(Druckaufträge(), [Is].EqualTo(aufträge), "Die Vorschau hat gedruckt")
    End Sub

    <Test>
    Public Sub SchnittmarkenOhneMusterWerdenGanzGedruckt()
        Dim seite As Bitmap = Seitenbild(True, Nothing)
        ' The right arm of the lower right cross lies outside the label.
        Assert.That(Dunkel(seite, My.Settings.SeiteRandLinks + My.Settings.Breite + 1.5F, My.Settings.SeiteRandOben + My.Settings.Höhe), [Is].True)
    End Sub

    <Test>
    Public Sub DruckenZiehtDieHartenRänderInMillimeternAb()
        Dim rand As Single = My.Settings.SeiteRandLinks
        My.Settings.SeiteRandLinks = 40
        Dim seite As Bitmap
        Try
            ' A printer that cannot print the paper's left inch (100 hundredths of an inch, 25.4 mm).
            seite = Seitenbild(False, Sub(s, e) GetType(Printing.PageSettings).GetField("hardMarginX", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(e.PageSettings, 100.0F))
        Finally
            My.Settings.SeiteRandLinks = rand
        End Try
        ' The left arm of the upper left cross, 25.4 mm left of where the preview puts it.
        Assert.That(Dunkel(seite, 40 + My.Settings.DruckAusgleichX - 25.4F - 1.5F, My.Settings.SeiteRandOben + My.Settings.DruckAusgleichY), [Is].True)
    End Sub

    ''' <summary>
    ''' The first page of FormDrucken's labels with cut marks and no pattern, drawn as the preview
    ''' (vorschau) or as the printer gets it; seiteneinstellung may change the page settings first.
    ''' </summary>
    Private Function Seitenbild(ByVal vorschau As Boolean, ByVal seiteneinstellung As Printing.QueryPageSettingsEventHandler) As Bitmap
        My.Settings.MusterBild = 0
        My.Settings.Musterart = 0
        My.Settings.Schnittmarken = True
        Dim controller As New Printing.PreviewPrintController
        FormDrucken.PrintDocument1.PrintController = controller
        If seiteneinstellung IsNot Nothing Then AddHandler FormDrucken.PrintDocument1.QueryPageSettings, seiteneinstellung
        prg.vorschau = vorschau
        Try
            FormDrucken.PrintDocument1.Print()
        Finally
            prg.vorschau = False
            If seiteneinstellung IsNot Nothing Then RemoveHandler FormDrucken.PrintDocument1.QueryPageSettings, seiteneinstellung
        End Try
        Return controller.GetPreviewPageInfo()(0).Image
    End Function

    ''' <summary>
    ''' Whether the page is dark at (x, y) millimetres, or up to 2 pixels above or below.
    ''' </summary>
    Private Function Dunkel(ByVal seite As Bitmap, ByVal x As Single, ByVal y As Single) As Boolean
        Dim proMm As Single
        Using g As Graphics = Graphics.FromImage(seite)
            proMm = g.DpiX / 25.4F
        End Using
        Dim spalte As Integer = CInt(x * proMm)
        Return Enumerable.Range(CInt(y * proMm) - 2, 5).Any(Function(i) seite.GetPixel(spalte, i).A > 128 AndAlso seite.GetPixel(spalte, i).GetBrightness() < 0.5)
    End Function

    ''' <summary>
    ''' The jobs the printer has received so far (CUPS keeps the finished ones).
    ''' </summary>
    Private Function Druckaufträge() As Integer
        Return Ausgabe("lpstat", "-W all -o PDF").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    ''' <summary>
    ''' What a command of this machine prints.
    ''' </summary>
    Private Function Ausgabe(ByVal programm As String, ByVal argumente As String) As String
        Dim befehl As Process = Process.Start(New ProcessStartInfo(programm, argumente) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = befehl.StandardOutput.ReadToEnd()
        befehl.WaitForExit()
        Return text
    End Function

    ''' <summary>
    ''' Prints labels 1 to bis through FormDrucken and the print dialog; gives the pages of the PDF
    ''' that the printer wrote.
    ''' </summary>
    Private Function Drucken(ByVal ordner As String, ByVal bis As Integer) As Integer
        Dim vorher As String() = If(Directory.Exists(ordner), Directory.GetFiles(ordner, "*.pdf"), New String() {})
        BeiDialog(Of FormDrucken)(Sub() FormMain.ButtonDrucken.PerformClick(),
                                  Sub(f)
                                      f.NumericUpDownBis.Value = bis
                                      BeiDialog(Sub() f.ButtonDrucken.PerformClick(), "Print", Sub(d) Knopf(d, "OK"))
                                      f.ButtonAbbruch.PerformClick()
                                  End Sub)
        Dim neu As String = Nothing
        For i As Integer = 1 To 300
            If Directory.Exists(ordner) Then neu = Directory.GetFiles(ordner, "*.pdf").Except(vorher).FirstOrDefault()
            If neu IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.That(neu, [Is].Not.Null, "Der Drucker hat kein PDF geschrieben")
        Threading.Thread.Sleep(1000)
        Return CInt(Ausgabe("pdfinfo", """" & neu & """").Split({vbLf}, StringSplitOptions.None).First(Function(z) z.StartsWith("Pages:")).Substring(6).Trim())
    End Function
End Class
