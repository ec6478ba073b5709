Imports System.IO

''' <summary>
''' The main window's jobs, triggered as the user triggers them.
''' </summary>
<TestFixture>
Public Class HauptfensterTests
    Inherits Programm

    ''' <summary>
    ''' NumericUpDown1 chooses the label variant. Variant 3 shows and edits Titelc, and variant 1
    ''' shows and edits Titel. Editing variant 3 must leave Titel untouched.
    ''' </summary>
    <Test>
    Public Sub VarianteWechselnZeigtUndBearbeitetSie()
        My.Settings.Titel = "Eins"
        My.Settings.Titelc = "Drei"
        FormMain.NumericUpDown1.Value = 3
        Assert.That(FormMain.TextBoxLabelTitel.Text, [Is].EqualTo("Drei"))
        ' The title box gets the focus before its text changes, as it would when a user types.
        FormMain.TextBoxLabelTitel.Focus()
        FormMain.TextBoxLabelTitel.Text = "Drei neu"
        Assert.That(My.Settings.Titelc, [Is].EqualTo("Drei neu"))
        Assert.That(My.Settings.Titel, [Is].EqualTo("Eins"))
        FormMain.NumericUpDown1.Value = 1
        Assert.That(FormMain.TextBoxLabelTitel.Text, [Is].EqualTo("Eins"))
    End Sub

    ''' <summary>
    ''' The same text box writes FreierText2b in variant 2 and FreierText2 in variant 1. After
    ''' Warten(1000), the drawn text must have a measured rectangle wider than 0.
    ''' </summary>
    <Test>
    Public Sub FreierTextWirdGespeichertUndGezeichnet()
        My.Settings.FreierText2 = ""
        FormMain.NumericUpDown1.Value = 2
        FormMain.TextBoxFreierText2.Focus()
        FormMain.TextBoxFreierText2.Text = "Ablage"
        Assert.That(My.Settings.FreierText2b, [Is].EqualTo("Ablage"))
        FormMain.NumericUpDown1.Value = 1
        FormMain.TextBoxFreierText2.Focus()
        FormMain.TextBoxFreierText2.Text = "Archiv"
        Assert.That(My.Settings.FreierText2, [Is].EqualTo("Archiv"))
        Warten(1000)
        Assert.That(prg.recTextFrei2.Width, [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub FreienTextMitDerMausVerschieben()
        ' The text, its position and then the built label and the repainted box come first. Only
        ' then are recTextFrei2, mmX, mmY, Zoom, diffX and diffY read to find the click point.
        My.Settings.FreierText2 = "Archiv"
        My.Settings.FontFrei2PositionX = 5
        My.Settings.FontFrei2PositionY = 20
        prg.createVisitenkarte()
        FormMain.PictureBox1.Refresh()
        ' The press goes 1 mm inside the text's left edge, at its vertical centre. Millimetres
        ' become pixels through mmX × Zoom, plus the offset diffX. With 4 pixels per mm, diffX 10
        ' and X 5, x = 10 + 6 × 4 = 34. The implicit Integer conversion rounds to the nearest
        ' pixel.
        Dim x As Integer = prg.diffX + (prg.recTextFrei2.X + 1) * prg.mmX * prg.Zoom
        Dim y As Integer = prg.diffY + (prg.recTextFrei2.Y + prg.recTextFrei2.Height / 2) * prg.mmY * prg.Zoom

        Maus(FormMain.PictureBox1, "OnMouseDown", x, y)
        ' While free text 2 is dragged, verschieben must be 5, and after the release it must be 0.
        ' A drag of 30 pixels at 4 pixels per mm moves X from 5 to 12.5 mm. The 0.01 tolerance
        ' absorbs Single rounding.
        Assert.That(prg.verschieben, [Is].EqualTo(5))
        Maus(FormMain.PictureBox1, "OnMouseMove", x + 30, y + 12)
        FormMain.PictureBox1.Refresh()
        Maus(FormMain.PictureBox1, "OnMouseUp", x + 30, y + 12)
        Assert.That(prg.verschieben, [Is].EqualTo(0))
        Assert.That(My.Settings.FontFrei2PositionX, [Is].EqualTo(5 + 30 / (prg.mmX * prg.Zoom)).Within(0.01))
        Assert.That(My.Settings.FontFrei2PositionY, [Is].EqualTo(20 + 12 / (prg.mmY * prg.Zoom)).Within(0.01))

        ' A press beside every text moves nothing.
        Maus(FormMain.PictureBox1, "OnMouseDown", 2, 2)
        ' Here the press and the release lie at different points, yet no text is hit, so position
        ' X must keep the value from the drag above.
        Maus(FormMain.PictureBox1, "OnMouseUp", 60, 60)
        Assert.That(prg.verschieben, [Is].EqualTo(0))
        Assert.That(My.Settings.FontFrei2PositionX, [Is].EqualTo(5 + 30 / (prg.mmX * prg.Zoom)).Within(0.01))
        My.Settings.FreierText2 = ""
    End Sub

    <Test>
    Public Sub AusrichtungUndGedrehterText()
        ' Clicks at (30, 15) and at (30, 40) in PictureBox2 must both give Textausrichtung 6. The
        ' test then toggles the rotated box and leaves alignment 1 and unrotated text behind.
        Maus(FormMain.PictureBox2, "OnMouseClick", 30, 15)
        Assert.That(My.Settings.Textausrichtung, [Is].EqualTo(6))
        Maus(FormMain.PictureBox2, "OnMouseClick", 30, 40)
        Assert.That(My.Settings.Textausrichtung, [Is].EqualTo(6))
        FormMain.CheckBoxGedreht.Checked = True
        Assert.That(My.Settings.Gedreht, [Is].True)
        FormMain.CheckBoxGedreht.Checked = False
        My.Settings.Textausrichtung = 1
    End Sub

    <Test>
    Public Sub KlickAufDasDritteVorschaubildWähltEs()
        My.Settings.MusterBild = 0
        My.Settings.MusterSchnitt = 0
        ' Both panels are repainted after the reset, so they show the thumbnails from the first
        ' one on before the presses.
        FormMain.PanelMusterBild.Refresh()
        FormMain.PanelMusterSchnitt.Refresh()
        ' Thumbnails are measured from 6 pixels right of the back button. A press 97 pixels in
        ' must leave MusterBild at 0. A press 240 pixels in must choose 2, in both the image panel
        ' and the cut panel.
        Dim links As Integer = FormMain.ButtonMusterZurück.Right + 6
        Maus(FormMain.PanelMusterBild, "OnMouseDown", links + 97, FormMain.ButtonMusterZurück.Top + 30)
        Assert.That(My.Settings.MusterBild, [Is].EqualTo(0))
        Maus(FormMain.PanelMusterBild, "OnMouseDown", links + 240, FormMain.ButtonMusterZurück.Top + 30)
        Assert.That(My.Settings.MusterBild, [Is].EqualTo(2))
        Maus(FormMain.PanelMusterSchnitt, "OnMouseDown", FormMain.ButtonSchnittZurück.Right + 6 + 240, FormMain.ButtonSchnittZurück.Top + 30)
        Assert.That(My.Settings.MusterSchnitt, [Is].EqualTo(2))
        My.Settings.MusterBild = 0
        My.Settings.MusterSchnitt = 0
    End Sub

    <Test>
    Public Sub MusterSchritteUndRegler()
        My.Settings.MusterBild = 3
        ' Starting at 3, two forward clicks must end at 4, not 5.
        FormMain.ButtonMusterVor.PerformClick()
        FormMain.ButtonMusterVor.PerformClick()
        Assert.That(My.Settings.MusterBild, [Is].EqualTo(4))
        FormMain.TrackBarHelligkeit.Value = 5
        ' Setting TrackBar.Value does not raise Scroll, so OnScroll is invoked through reflection,
        ' as a user drag would raise it. Value 5 must give brightness 0.5, and the reset must give
        ' 1.0 with the bar back at 10.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FormMain.TrackBarHelligkeit, New Object() {EventArgs.Empty})
        Assert.That(My.Settings.MusterHelligkeit, [Is].EqualTo(0.5F))
        FormMain.ButtonMusterZurücksetzen.PerformClick()
        Assert.That(My.Settings.MusterHelligkeit, [Is].EqualTo(1.0F))
        Assert.That(FormMain.TrackBarHelligkeit.Value, [Is].EqualTo(10))
        FormMain.ButtonMusterLöschen.PerformClick()
        Assert.That(My.Settings.MusterBild, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub RegisterSchriftknöpfeÄndernDieRegisterschriften()
        ' Tab 1 holds the register sheet. Each font button opens the "Font" dialog, and the size
        ' chosen there must reach its own setting.
        FormMain.TabControl1.SelectedIndex = 1
        BeiDialog(Sub() FormMain.ButtonSchriftGroßRegister.PerformClick(), "Font", Sub(f) SchriftgrößeWählen(f, "20"))
        Assert.That(My.Settings.FontRegisterTitel.Size, [Is].EqualTo(20.0F))
        BeiDialog(Sub() FormMain.ButtonSchriftKleinRegister.PerformClick(), "Font", Sub(f) SchriftgrößeWählen(f, "9"))
        Assert.That(My.Settings.FontRegisterKlein.Size, [Is].EqualTo(9.0F))
    End Sub

    <Test>
    Public Sub ÜbernehmenImSchriftdialogWendetDieSchriftAn()
        FormMain.TabControl1.SelectedIndex = 1
        ' Apply must already store size 11 while the dialog is open. The Cancel that follows must
        ' not take it back.
        BeiDialog(Sub() FormMain.ButtonSchriftKleinRegister.PerformClick(), "Font",
                  Sub(f)
                      Dim größen As ListBox = Steuerelemente(f).OfType(Of ListBox).First(Function(l) IsNumeric(l.Text))
                      größen.SelectedIndex = größen.Items.Cast(Of Object).ToList().FindIndex(Function(i) i.ToString() = "11")
                      Knopf(f, "Apply")
                      Assert.That(My.Settings.FontRegisterKlein.Size, [Is].EqualTo(11.0F))
                      Knopf(f, "Cancel")
                  End Sub)
        Assert.That(My.Settings.FontRegisterKlein.Size, [Is].EqualTo(11.0F))
    End Sub

    Private Sub SchriftgrößeWählen(ByVal f As Form, ByVal größe As String)
        ' The size list is the first ListBox whose text is numeric, which passes over the list of
        ' font names. A size missing from the list gives FindIndex −1, which clears the selection,
        ' and the size assertion then fails.
        Dim größen As ListBox = Steuerelemente(f).OfType(Of ListBox).First(Function(l) IsNumeric(l.Text))
        größen.SelectedIndex = größen.Items.Cast(Of Object).ToList().FindIndex(Function(i) i.ToString() = größe)
        Knopf(f, "OK")
    End Sub

    <Test>
    Public Sub RegisterTexteJeRegister()
        FormMain.TabControl1.SelectedIndex = 1
        ' Register 3 gets the title "Bank". The up arrow must show register 4 with an empty box,
        ' and typing there must store the text in TextRegister(4, 1). The down arrow must bring
        ' back "Bank".
        FormMain.NumericUpDownRegisterNummer.Value = 3
        FormMain.TextBoxRegisterTitel.Focus()
        FormMain.TextBoxRegisterTitel.Text = "Bank"
        ' The arrow, as Mono clicks it: the focus stays in the title box.
        FormMain.NumericUpDownRegisterNummer.UpButton()
        Assert.That(FormMain.TextBoxRegisterTitel.Text, [Is].Empty)
        FormMain.TextBoxRegisterTitel.Text = "Versicherungen"
        Assert.That(prg.TextRegister(4, 1), [Is].EqualTo("Versicherungen"))
        FormMain.NumericUpDownRegisterNummer.DownButton()
        Assert.That(FormMain.TextBoxRegisterTitel.Text, [Is].EqualTo("Bank"))
        ' On this page prg.Label must be False, and the preview bitmap must be taller than wide.
        ' Both entries are cleared at the end.
        Assert.That(prg.Label, [Is].False)
        Assert.That(prg.BmpText.Height, [Is].GreaterThan(prg.BmpText.Width))
        prg.TextRegister(3, 1) = ""
        prg.TextRegister(4, 1) = ""
    End Sub

    <Test>
    Public Sub DruckenÖffnetFormDrucken()
        ' The button and the menu item must each open FormDrucken, which the test then cancels.
        BeiDialog(Of FormDrucken)(Sub() FormMain.ButtonDrucken.PerformClick(), Sub(f) f.ButtonAbbruch.PerformClick())
        BeiDialog(Of FormDrucken)(Sub() FormMain.DruckenToolStripMenuItem.PerformClick(), Sub(f) f.ButtonAbbruch.PerformClick())
    End Sub

    <Test>
    Public Sub BildWählenUndLöschen()
        ' The label size is saved first and restored at the end. The file dialog is the form that
        ' is not FormBild itself.
        Dim breite As Decimal = My.Settings.Breite, höhe As Decimal = My.Settings.Höhe, rand As Decimal = My.Settings.Textrand
        BeiDialog(Of FormBild)(Sub() FormMain.ToolStripButtonBild.PerformClick(),
                               Sub(f)
                                   BeiDialog(Sub() f.ButtonDurchsuchen.PerformClick(), Function(d) d IsNot f, Sub(d) DateiWählen(d, Path.Combine(prg.PfadMuster, "SF_Muster0002.jpg"), "Open"))
                                   f.ButtonOk.PerformClick()
                               End Sub)
        Assert.That(prg.Bild, [Is].Not.Null)
        Assert.That(prg.recBild.Width, [Is].GreaterThan(0))
        ' The widest label: the picture takes the whole width, which FormBild must still show.
        LabelGröße(297, 60, 0)
        Assert.That(My.Settings.Bildgröße, [Is].EqualTo(297.0F))
        BeiDialog(Of FormBild)(Sub() FormMain.ToolStripButtonBild.PerformClick(),
                               Sub(f)
                                   Assert.That(f.NumericUpDownGröße.Value, [Is].EqualTo(297D))
                                   f.ButtonLöschen.PerformClick()
                                   f.ButtonOk.PerformClick()
                               End Sub)
        Assert.That(prg.Bild, [Is].Null)
        Assert.That(My.Settings.Bildpfad, [Is].Empty)
        LabelGröße(breite, höhe, rand)
    End Sub

    <Test>
    Public Sub SpeichernNeuUndLaden()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "ObreLorTest.SFOrdner")
        ' The file is deleted first, so File.Exists proves that this save wrote it.
        File.Delete(datei)
        ' The values cover one of each kind: title, text of variant d, position, background and
        ' register text.
        My.Settings.Titel = "Steuern"
        My.Settings.FreierText1d = "Keller"
        My.Settings.FontFrei2PositionX = 12.5F
        My.Settings.HintergrundArt = 2
        prg.TextRegister(3, 2) = "März"
        BeiDialog(Sub() FormMain.SpeichernToolStripMenuItem.PerformClick(), "Save As", Sub(d) DateiWählen(d, datei, "Save"))
        Assert.That(File.Exists(datei), [Is].True)

        ' The font is set to size 20 before the New command, so the size 8 checked afterwards
        ' shows that New reset it. Position X is then set to 1 by hand, so loading must restore
        ' 12.5 from the file.
        My.Settings.FontFrei3 = New Font("Arial", 20)
        FormMain.NeuToolStripMenuItem.PerformClick()
        Assert.That(My.Settings.FontFrei3.Size, [Is].EqualTo(8.0F))
        Assert.That(My.Settings.Titel, [Is].EqualTo(""))
        Assert.That(My.Settings.FreierText1d, [Is].EqualTo(""))
        Assert.That(My.Settings.HintergrundArt, [Is].EqualTo(0))
        Assert.That(prg.TextRegister(3, 2), [Is].EqualTo(""))
        My.Settings.FontFrei2PositionX = 1

        BeiDialog(Sub() FormMain.LadenToolStripMenuItem.PerformClick(), "Open", Sub(d) DateiWählen(d, datei, "Open"))
        ' Loading must fill both the setting and the title box that shows it. At the end, New
        ' clears the values again and the file is deleted.
        Assert.That(My.Settings.Titel, [Is].EqualTo("Steuern"))
        Assert.That(FormMain.TextBoxLabelTitel.Text, [Is].EqualTo("Steuern"))
        Assert.That(My.Settings.FreierText1d, [Is].EqualTo("Keller"))
        Assert.That(My.Settings.FontFrei2PositionX, [Is].EqualTo(12.5F))
        Assert.That(My.Settings.HintergrundArt, [Is].EqualTo(2))
        Assert.That(prg.TextRegister(3, 2), [Is].EqualTo("März"))
        FormMain.NeuToolStripMenuItem.PerformClick()
        File.Delete(datei)
    End Sub
End Class
