''' <summary>
''' The start: init, the screen scale, the licence state and the first preview.
''' </summary>
<TestFixture>
Public Class StartTests
    Inherits Programm

    <Test>
    Public Sub StartLädtMusterFormenUndSchnitte()
        ' GetUpperBound(0) gives the last index, so these bounds mean five entries in Muster,
        ' thirty-nine in pfade and a hundred and one in Schnitt after start.
        Assert.That(prg.Muster.GetUpperBound(0), [Is].EqualTo(4))
        Assert.That(prg.Muster(0), [Is].Not.Null)
        Assert.That(prg.pfade.GetUpperBound(0), [Is].EqualTo(38))
        Assert.That(prg.Schnitt.GetUpperBound(0), [Is].EqualTo(100))
        Assert.That(FormMain.LinkLabelMusterladen.Visible, [Is].True)
        Assert.That(prg.mmX, [Is].GreaterThan(1))
        Assert.That(prg.BmpText, [Is].Not.Null)
    End Sub

    <Test>
    Public Sub GrößeÄndertDasVorschaubild()
        LabelGröße(190, 36, My.Settings.Textrand)
        ' The preview bitmap must take the label's proportions: 190 by 36 is about 5.28, allowed
        ' off by 0.1; the tall 60 by 190 is about 0.32, allowed off by 0.02.
        Assert.That(prg.BmpText.Width / prg.BmpText.Height, [Is].EqualTo(190 / 36).Within(0.1))
        LabelGröße(60, 190, My.Settings.Textrand)
        Assert.That(prg.BmpText.Width / prg.BmpText.Height, [Is].EqualTo(60 / 190).Within(0.02))
    End Sub

    <Test>
    Public Sub SetLabelTextZeigtDieGewählteVariante()
        My.Settings.Titelb = "Rechnungen 2026"
        My.Settings.Beschreibungb = "Januar bis Juni"
        My.Settings.FreierText3b = "Schrank 2"
        ' Variant 2 reads the b-named settings into the label's text boxes.
        FormMain.setLabelText(2)
        Assert.That(FormMain.TextBoxLabelTitel.Text, [Is].EqualTo("Rechnungen 2026"))
        Assert.That(FormMain.TextBoxLabelBeschreibung.Text, [Is].EqualTo("Januar bis Juni"))
        Assert.That(FormMain.TextBoxFreierText3.Text, [Is].EqualTo("Schrank 2"))
        ' Back to variant 1, so the following tests find its texts in the boxes.
        FormMain.setLabelText(1)
    End Sub

    <Test>
    Public Sub NeuerStartIstShareware()
        Assert.That(prg.vollversion, [Is].False)
        Assert.That(FormMain.ButtonBestellen.Visible, [Is].True)
        Assert.That(FormMain.FreischaltenToolStripMenuItem.Available, [Is].True)
    End Sub

    <Test>
    Public Sub LizenzWeistLeereUndFalscheSchlüsselAb()
        ' Each call must fail: all keys empty, only the first filled, and a second key that does
        ' not match.
        Assert.That(prg.Lizenz("", "", ""), [Is].False)
        Assert.That(prg.Lizenz("12", "", ""), [Is].False)
        Assert.That(prg.Lizenz("12", "0123ABCD", ""), [Is].False)
    End Sub
End Class
