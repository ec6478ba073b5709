''' <summary>
''' The forms FormSchrift, FormHintergrund, FormBestellen and FormInfo, opened as the program opens
''' them (FormUpdate: AußenTests).
''' </summary>
<TestFixture>
Public Class FormularTests
    Inherits Programm

    ''' <summary>
    ''' The test starts from no shadow and black text, so each OK assertion below sees a real
    ''' change. The second dialog changes shadow and colour and then cancels, and the settings must
    ''' still hold the values that OK saved. The last two lines put the starting values back for the
    ''' tests that follow.
    ''' </summary>
    <Test>
    Public Sub SchriftOkÜbernimmtUndAbbrechenNicht()
        My.Settings.FontSchatten = False
        My.Settings.FontFarbe = Color.Black
        BeiDialog(Of FormSchrift)(Sub() FormMain.ToolStripButtonSchriftGross.PerformClick(),
                                  Sub(f)
                                      f.CheckBoxSchatten.Checked = True
                                      f.PictureBoxFarbe.BackColor = Color.Red
                                      f.ComboBoxSchatten.SelectedIndex = 2
                                      ' NumericUpDown works in Decimal, while the setting is
                                      ' compared as Single. 1.5 is exact in both types, so the
                                      ' EqualTo(1.5F) below needs no tolerance.
                                      f.NumericUpDownSchatten.Value = 1.5D
                                      f.ButtonOk.PerformClick()
                                  End Sub)
        Assert.That(My.Settings.FontSchatten, [Is].True)
        ' The colours are compared by ToArgb because Color equality also compares how a colour was
        ' made. Color.Red is not equal to the same red read back as plain ARGB.
        Assert.That(My.Settings.FontFarbe.ToArgb, [Is].EqualTo(Color.Red.ToArgb))
        Assert.That(My.Settings.FontSchattenRichtung, [Is].EqualTo(2))
        Assert.That(My.Settings.FontSchattenStärke, [Is].EqualTo(1.5F))

        BeiDialog(Of FormSchrift)(Sub() FormMain.ToolStripButtonSchriftGross.PerformClick(),
                                  Sub(f)
                                      f.CheckBoxSchatten.Checked = False
                                      f.PictureBoxFarbe.BackColor = Color.Green
                                      f.ButtonAbbrechen.PerformClick()
                                  End Sub)
        Assert.That(My.Settings.FontSchatten, [Is].True)
        Assert.That(My.Settings.FontFarbe.ToArgb, [Is].EqualTo(Color.Red.ToArgb))
        My.Settings.FontSchatten = False
        My.Settings.FontFarbe = Color.Black
    End Sub

    ''' <summary>
    ''' Pattern image and pattern kind are set to 0 first. RadioButton1 with yellow must give
    ''' HintergrundArt 1 and a yellow corner. RadioButton0 afterwards must give a white one.
    ''' </summary>
    <Test>
    Public Sub HintergrundEinfarbigFärbtDieVorschau()
        My.Settings.MusterBild = 0
        My.Settings.Musterart = 0
        BeiDialog(Of FormHintergrund)(Sub() FormMain.ToolStripButtonHintergrund.PerformClick(),
                                      Sub(f)
                                          f.RadioButton1.Checked = True
                                          f.PictureBoxFarbe.BackColor = Color.Yellow
                                          f.ButtonOk.PerformClick()
                                      End Sub)
        Assert.That(My.Settings.HintergrundArt, [Is].EqualTo(1))
        ' The pixel lies 3 pixels in from the bottom right. For a 300 × 200 bitmap that is pixel
        ' (297, 197).
        Dim ecke As Color = prg.BmpText.GetPixel(prg.BmpText.Width - 3, prg.BmpText.Height - 3)
        Assert.That(ecke.ToArgb, [Is].EqualTo(Color.Yellow.ToArgb))

        BeiDialog(Of FormHintergrund)(Sub() FormMain.ToolStripButtonHintergrund.PerformClick(),
                                      Sub(f)
                                          f.RadioButton0.Checked = True
                                          f.ButtonOk.PerformClick()
                                      End Sub)
        ecke = prg.BmpText.GetPixel(prg.BmpText.Width - 3, prg.BmpText.Height - 3)
        Assert.That(ecke.ToArgb, [Is].EqualTo(Color.White.ToArgb))
    End Sub

    ''' <summary>
    ''' Opened from ButtonMusterFarbe, FormHintergrund must title itself "Muster". The plain colour
    ''' option must set Musterart 1 and colour the top of the preview blue. ButtonMusterBildStart
    ''' must then bring Musterart back to 0.
    ''' </summary>
    <Test>
    Public Sub MusterartEinfarbigFärbtDasMuster()
        My.Settings.MusterSchnitt = 0
        BeiDialog(Of FormHintergrund)(Sub() FormMain.ButtonMusterFarbe.PerformClick(),
                                      Sub(f)
                                          Assert.That(f.Text, [Is].EqualTo("Muster"))
                                          f.RadioButton1.Checked = True
                                          f.PictureBoxFarbe.BackColor = Color.Blue
                                          f.ButtonOk.PerformClick()
                                      End Sub)
        Assert.That(My.Settings.Musterart, [Is].EqualTo(1))
        ' The integer division \ picks the middle column, for example 150 for a width of 301, and
        ' row 3 near the top edge.
        Assert.That(prg.BmpText.GetPixel(prg.BmpText.Width \ 2, 3).ToArgb, [Is].EqualTo(Color.Blue.ToArgb))
        FormMain.ButtonMusterBildStart.PerformClick()
        Assert.That(My.Settings.Musterart, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub BestellenWeistFalscheUndLeereEingabenAb()
        ' Three wrong entries are tried in turn: an empty activation code, a code that does not
        ' match the invoice number, and an invoice number that is too short.
        BeiDialog(Of FormBestellen)(Sub() FormMain.ButtonBestellen.PerformClick(),
                                    Sub(f)
                                        f.TextBoxRechnungsnummer.Text = "1035000"
                                        f.TextBoxFreischaltcode.Text = ""
                                        f.ButtonFreischalten.PerformClick()
                                        Assert.That(f.LabelMeldung.Text, Does.Contain("Bitte geben Sie"))
                                        f.TextBoxFreischaltcode.Text = "0123ABCD"
                                        f.ButtonFreischalten.PerformClick()
                                        Assert.That(f.LabelMeldung.Text, Does.Contain("ungültig"))
                                        f.TextBoxRechnungsnummer.Text = "12"
                                        ' The message is cleared first, so the third check cannot
                                        ' pass on the "ungültig" left by the second try.
                                        f.LabelMeldung.Text = ""
                                        f.ButtonFreischalten.PerformClick()
                                        Assert.That(f.LabelMeldung.Text, Does.Contain("ungültig"))
                                        f.ButtonSchließen.PerformClick()
                                    End Sub)
        ' After the dialog closes, the program must still be shareware with the order button
        ' shown. setting.load runs before the check, so the empty Rechnungsnummer is the one seen
        ' after loading.
        Assert.That(prg.vollversion, [Is].False)
        Assert.That(FormMain.ButtonBestellen.Visible, [Is].True)
        setting.load()
        Assert.That(setting.Rechnungsnummer, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub InfoZeigtVersionUndShareware()
        ' Without activation, the info box must name the licence as shareware next to the version
        ' and the title.
        BeiDialog(Of FormInfo)(Sub() FormMain.InfoToolStripMenuItem.PerformClick(),
                               Sub(f)
                                   Assert.That(f.LabelVersion.Text, Does.Contain("4.0"))
                                   Assert.That(f.LabelTitel.Text, [Is].EqualTo("SYDENOR-Ordnerlabel"))
                                   Assert.That(f.LabelLizenz.Text, Does.Contain("Shareware"))
                                   f.ButtonOk.PerformClick()
                               End Sub)
    End Sub
End Class
