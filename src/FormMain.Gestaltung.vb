' Handles the designer's main-window events for a label and its twelve registers. Most handlers
' first write a value into My.Settings or into prg, then call prg.createVisitenkarte to rebuild
' the card preview; when sizes or fonts change they call prg.createBitmaps before it. The handlers
' also paint the alignment grid and two pattern thumbnail strips, and turn clicks on those strips
' into a chosen index. They let the user drag free texts on the preview, open font dialogs, reset
' the design, and fetch missing pattern images from disk or the network. The shared fields
' x_merken, x_diff, anzahlmusterbuttons and fontDialogEinstellung carry state from one event to
' the next.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '''''''''''''''''
    '' Vorschaubilder
    '''''''''''''''''
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        ' Draws the nine alignment positions as a 3×3 grid of 10-pixel squares at a 12-pixel pitch
        ' (offsets 2, 14, 26), all gray first. The chosen one is then overdrawn in orange.
        ' Textausrichtung counts row by row, so 5 lands at (14, 14), the centre square, and 7 at
        ' (2, 26). A value outside 1 to 9 leaves every square gray.
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 26, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 26, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 26, 10, 10)
        If My.Settings.Textausrichtung = 1 Then
            e.Graphics.FillRectangle(Brushes.Orange, 2, 2, 10, 10)
        End If
        If My.Settings.Textausrichtung = 2 Then
            e.Graphics.FillRectangle(Brushes.Orange, 14, 2, 10, 10)
        End If
        If My.Settings.Textausrichtung = 3 Then
            e.Graphics.FillRectangle(Brushes.Orange, 26, 2, 10, 10)
        End If
        If My.Settings.Textausrichtung = 4 Then
            e.Graphics.FillRectangle(Brushes.Orange, 2, 14, 10, 10)
        End If
        If My.Settings.Textausrichtung = 5 Then
            e.Graphics.FillRectangle(Brushes.Orange, 14, 14, 10, 10)
        End If
        If My.Settings.Textausrichtung = 6 Then
            e.Graphics.FillRectangle(Brushes.Orange, 26, 14, 10, 10)
        End If
        If My.Settings.Textausrichtung = 7 Then
            e.Graphics.FillRectangle(Brushes.Orange, 2, 26, 10, 10)
        End If
        If My.Settings.Textausrichtung = 8 Then
            e.Graphics.FillRectangle(Brushes.Orange, 14, 26, 10, 10)
        End If
        If My.Settings.Textausrichtung = 9 Then
            e.Graphics.FillRectangle(Brushes.Orange, 26, 26, 10, 10)
        End If
        ' Painting this grid also rebuilds the card. CheckBoxGedreht_CheckedChanged relies on
        ' that: it only refreshes PictureBox2, and the rotation reaches the preview through this
        ' call.
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 0 is the label mode, and every other tab is the register mode. prg.Label records the
        ' mode and decides which font path ToolStripButtonSchriftGross_Click takes. Label mode
        ' shows the pattern and picture tools and keeps the preview 254 pixels high. Register mode
        ' hides those tools, shows LabelRegister and enlarges the preview to 454.
        If TabControl1.SelectedIndex = 0 Then
            prg.Label = True
            ToolStripButtonBild.Visible = True
            ToolStripButtonKartengröße.Visible = True
            ToolStripButtonHintergrund.Visible = True
            PictureBox2.Visible = True
            TrackBarHelligkeit.Visible = True
            TrackBarTransparenz.Visible = True
            TrackBarFarbverschiebung.Visible = True
            LabelFarbverschiebung.Visible = True
            LabelHelligkeit.Visible = True
            LabelTransparenz.Visible = True
            PanelMusterBild.Visible = True
            PanelMusterSchnitt.Visible = True
            LabelAusrichtung.Visible = True
            PictureBox1.Height = 254
            LabelRegister.Visible = False
            CheckBoxGedreht.Visible = True
            ButtonMusterZurücksetzen.Visible = True
        Else
            prg.Label = False
            ToolStripButtonBild.Visible = False
            ToolStripButtonKartengröße.Visible = False
            ToolStripButtonHintergrund.Visible = False
            PictureBox2.Visible = False
            TrackBarHelligkeit.Visible = False
            TrackBarTransparenz.Visible = False
            TrackBarFarbverschiebung.Visible = False
            LabelFarbverschiebung.Visible = False
            LabelHelligkeit.Visible = False
            LabelTransparenz.Visible = False
            PanelMusterBild.Visible = False
            PanelMusterSchnitt.Visible = False
            LabelAusrichtung.Visible = False
            PictureBox1.Height = 454
            LabelRegister.Visible = True
            CheckBoxGedreht.Visible = False
            ButtonMusterZurücksetzen.Visible = False
        End If
        PanelMusterBild.Invalidate()
        ' Both bitmaps are rebuilt after the preview height and prg.Label have changed, so the new
        ' card is drawn for the new mode and size.
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub NumericUpDownRegisterNummer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRegisterNummer.ValueChanged
        ' Every change reloads the text boxes, also a click on the arrows, which under Mono leaves
        ' the focus elsewhere. Mono raises ValueChanged already in InitializeComponent, before init.
        If Not IsNothing(prg) Then
            ' The second index selects the field of a register: 1 is the title, 2 the description
            ' and 3 the text. The number comes straight from the spinner.
            TextBoxRegisterTitel.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 1)
            TextBoxRegisterBeschreibung.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 2)
            TextBoxRegisterText.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 3)
        End If
    End Sub

    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        ' Sets the design back to a blank one: no image files, black default fonts, empty texts,
        ' no picture, background or pattern, and neutral trackbars.
        My.Settings.Bildpfad = ""
        My.Settings.MusterFile = ""
        My.Settings.HintergrundFile = ""
        My.Settings.FontFarbe = Color.Black
        My.Settings.FontKleinFarbe = Color.Black
        My.Settings.FontFrei1Farbe = Color.Black
        My.Settings.FontFrei2Farbe = Color.Black
        My.Settings.FontFrei3Farbe = Color.Black
        My.Settings.Font = New Font("Arial", 14)
        My.Settings.FontKlein = New Font("Times New Roman", 10)
        My.Settings.FontFrei1 = New Font("Times New Roman", 8)
        My.Settings.FontFrei2 = New Font("Times New Roman", 8)
        My.Settings.FontFrei3 = New Font("Times New Roman", 8)

        My.Settings.Beschreibung = ""
        My.Settings.Titel = ""

        ' With these bitmaps set to Nothing, the rebuilds at the end draw the card without
        ' picture, background or pattern.
        prg.Bild = Nothing
        prg.bildHintergrund = Nothing
        prg.bildMuster = Nothing

        ' Twelve registers, each with three fields, matching the register indices 1 to 12 used
        ' elsewhere.
        For j As Integer = 1 To 12
            prg.TextRegister(j, 1) = ""
            prg.TextRegister(j, 2) = ""
            prg.TextRegister(j, 3) = ""
        Next

        TextBoxLabelBeschreibung.Text = ""
        TextBoxLabelTitel.Text = ""
        TextBoxRegisterBeschreibung.Text = ""
        TextBoxRegisterText.Text = ""
        TextBoxRegisterTitel.Text = ""
        TextBoxFreierText1.Text = ""
        TextBoxFreierText2.Text = ""
        TextBoxFreierText3.Text = ""
        My.Settings.Titel = ""
        ' The b, c and d settings hold the same texts for label variants 2 to 4, which
        ' NumericUpDown1 selects in TextBoxFreierText_TextChanged; all four variants are cleared.
        My.Settings.Titelb = ""
        My.Settings.Titelc = ""
        My.Settings.Titeld = ""
        My.Settings.Beschreibung = ""
        My.Settings.Beschreibungb = ""
        My.Settings.Beschreibungc = ""
        My.Settings.Beschreibungd = ""
        My.Settings.FreierText1 = ""
        My.Settings.FreierText1b = ""
        My.Settings.FreierText1c = ""
        My.Settings.FreierText1d = ""
        My.Settings.FreierText2 = ""
        My.Settings.FreierText2b = ""
        My.Settings.FreierText2c = ""
        My.Settings.FreierText2d = ""
        My.Settings.FreierText3 = ""
        My.Settings.FreierText3b = ""
        My.Settings.FreierText3c = ""
        My.Settings.FreierText3d = ""

        My.Settings.HintergrundArt = 0
        My.Settings.MusterBild = 0
        My.Settings.MusterSchnitt = 0
        ' The trackbars mirror the settings. Farbverschiebung and Transparenz map one to one,
        ' while Helligkeit is stored as a factor and shown in tenths, so 1.0 becomes trackbar
        ' value 10. ButtonMusterZurücksetzen_Click uses the same scale.
        My.Settings.MusterFarbverschiebung = 1
        TrackBarFarbverschiebung.Value = 1
        My.Settings.MusterTransparenz = 1
        TrackBarTransparenz.Value = 1
        My.Settings.MusterHelligkeit = 1.0
        TrackBarHelligkeit.Value = 10


        PanelMusterBild.Invalidate()
        PanelMusterSchnitt.Invalidate()
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub LinkLabelMusterladen_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMusterladen.LinkClicked
        Dim j As Integer
        Dim pfad As String = ""
        Dim pfad2 As String = ""
        Me.Cursor = Cursors.WaitCursor
        Try
            ' First pass: for each pattern number up to MusterMax whose thumbnail is missing, the
            ' parent of the program folder and all its subfolders are searched. For j = 7 the
            ' search is for SF_MusterKlein0007.jpg. The large image is taken to be the same path
            ' with MusterKlein replaced by Muster. Both files are copied into PfadMuster. The loop
            ' stops at the first number that is not found, so the loaded patterns stay numbered
            ' without gaps.
            For j = 1 To My.Settings.MusterMax
                pfad = prg.PfadMuster & "\SF_MusterKlein" & j.ToString("0000") & ".jpg"
                pfad2 = prg.PfadMuster & "\SF_Muster" & j.ToString("0000") & ".jpg"
                If File.Exists(pfad) = False Then
                    Dim pfadlist As Collections.ObjectModel.ReadOnlyCollection(Of String)
                    pfadlist = My.Computer.FileSystem.GetFiles(System.IO.Directory.GetParent(My.Application.Info.DirectoryPath).FullName, FileIO.SearchOption.SearchAllSubDirectories, New String() {"SF_MusterKlein" & j.ToString("0000") & ".jpg"})
                    If pfadlist.Count = 0 Then
                        Exit For
                    End If
                    Try
                        Dim pfad3 As String = pfadlist(0)
                        pfad3 = pfad3.Replace("MusterKlein", "Muster")
                        If File.Exists(pfad3) = False Then
                            Exit For
                        End If
                        My.Computer.FileSystem.CopyFile(pfadlist(0), pfad)
                        My.Computer.FileSystem.CopyFile(pfad3, pfad2)
                        Try
                            ' ReDim Preserve grows the array so that index j exists. If the
                            ' thumbnail fails to load, the array shrinks back to j - 1 so that no
                            ' empty slot stays behind.
                            ReDim Preserve prg.Muster(j)
                            prg.Muster(j) = New Bitmap(pfad)
                            PanelMusterBild.Refresh()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                            ReDim Preserve prg.Muster(j - 1)
                        End Try
                    Catch ex As Exception
                        ' Any failure while copying ends the local search. The outer Try swallows
                        ' other errors, so the download pass below still runs.
                        Exit For
                    End Try
                End If
            Next
        Catch ex As Exception
        End Try
        Try
            ' Second pass: each pattern whose thumbnail is still missing is downloaded, the large
            ' image to pfad2 first and then the thumbnail to pfad. Each download shows the
            ' progress dialog, times out after 500 ms, overwrites and throws when cancelled. Every
            ' new pattern is selected at once, so after the loop the last one downloaded is the
            ' current pattern.
            For j = 1 To My.Settings.MusterMax
                pfad = prg.PfadMuster & "SF_MusterKlein" & j.ToString("0000") & ".jpg"
                pfad2 = prg.PfadMuster & "SF_Muster" & j.ToString("0000") & ".jpg"
                If File.Exists(pfad) = False Then
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_Muster" & j.ToString("0000") & ".jpg", pfad2, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_MusterKlein" & j.ToString("0000") & ".jpg", pfad, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    Try
                        ReDim Preserve prg.Muster(j)
                        prg.Muster(j) = New Bitmap(pfad)
                        My.Settings.MusterBild = j
                        PanelMusterBild.Refresh()
                        prg.createVisitenkarte()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        ReDim Preserve prg.Muster(j - 1)
                    End Try
                End If
            Next
            ' The link is hidden only when the whole loop finished without an exception.
            LinkLabelMusterladen.Visible = False
        Catch ex As Exception
            ' A failed or cancelled download deletes both files of the number being handled, so no
            ' half pair stays. Because the next attempt checks for the thumbnail, that number is
            ' fetched again later. Patterns finished earlier are kept.
            MessageBox.Show(ex.Message, "Fehler beim Download", MessageBoxButtons.OK)
            Try
                If File.Exists(pfad) = True Then
                    File.Delete(pfad)
                End If
                If File.Exists(pfad2) = True Then
                    File.Delete(pfad2)
                End If
            Catch ex2 As Exception

            End Try
        End Try
        ' Every error is caught inside, so the wait cursor is always reset here.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SupportanfrageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportanfrageToolStripMenuItem.Click
        Try
            ' Opens the default mail program with a new message. Any failure, such as no
            ' registered mail handler, is ignored.
            Process.Start("mailto:support@vendor.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBoxGedreht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGedreht.CheckedChanged
        ' Only PictureBox2 is refreshed. Its Paint handler rebuilds the card, and that is how the
        ' new rotation shows.
        My.Settings.Gedreht = CheckBoxGedreht.Checked
        PictureBox2.Refresh()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' BmpText is Nothing until the bitmaps were first built, so a resize before that skips
            ' the rebuild. Any exception in this handler is ignored.
            If IsNothing(prg.BmpText) = False Then
                prg.createBitmaps()
                prg.createVisitenkarte()
            End If

            ' The strips are redrawn because the number of visible thumbnails depends on the
            ' positions of the step buttons, which can move with the window.
            PanelMusterBild.Refresh()
            PanelMusterSchnitt.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TrackBarFarbverschiebung_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFarbverschiebung.Scroll
        ' The trackbar value is stored unchanged as the hue shift.
        My.Settings.MusterFarbverschiebung = TrackBarFarbverschiebung.Value
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterBildStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterBildStart.Click
        ' Selecting index 0 also makes zeichneMusterleiste show the first page of the strip,
        ' because the page is derived from the selection.
        My.Settings.MusterBild = 0
        My.Settings.Musterart = 0
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonDesignStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDesignStart.Click
        My.Settings.MusterSchnitt = 0
        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterFarbe.Click
        ' The dialog reads auswahl to know it edits the pattern colour. The bitmaps are rebuilt
        ' whatever the dialog returns.
        FormHintergrund.auswahl = "Muster"
        FormHintergrund.ShowDialog()

        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterLöschen.Click
        My.Settings.MusterBild = 0
        My.Settings.MusterSchnitt = 0
        My.Settings.Musterart = 0
        PanelMusterBild.Invalidate()
        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurücksetzen.Click
        ' Sets the three pattern adjustments back to 1. Helligkeit is multiplied by 10 for its
        ' trackbar, giving 10; the other two map directly.
        My.Settings.MusterTransparenz = 1
        My.Settings.MusterFarbverschiebung = 1
        My.Settings.MusterHelligkeit = 1
        TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
        TrackBarTransparenz.Value = My.Settings.MusterTransparenz
        TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung
        prg.createVisitenkarte()
    End Sub

    Private Sub Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Register.Click

    End Sub

    Private Sub ButtonLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLaden.Click
        ' Both buttons reuse the menu handlers through PerformClick, so loading and saving are
        ' handled in one place.
        LadenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ButtonSpeichernBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpeichernBrief.Click
        SpeichernToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click
        FormUpdate.ShowDialog()
    End Sub


#Region "Datei Menüseite"

    Private Sub PanelTitelEinstellungen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTitelEinstellungen.Paint
        ' prg draws the panel's title bar at the panel's current size.
        prg.paintGlastitel(e.Graphics, PanelTitelEinstellungen.Size, "Einstellungen")
    End Sub

    Private Sub PanelTitelAbsender_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTitelAbsender.Paint
        prg.paintGlastitel(e.Graphics, PanelTitelAbsender.Size, "Beschriftung")
    End Sub

    Private Sub ToolStripButtonKartengröße_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonKartengröße.Click
        FormGröße.ShowDialog()
    End Sub

    Private Sub ToolStripButtonSchriftGross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSchriftGross.Click, ButtonFontGroß.Click, ButtonSchriftGroßRegister.Click
        ' In label mode, FormSchrift is opened for the title font (FontWelcher 1) and filled from
        ' the title font settings, which are copied back only on OK. In register mode, the
        ' standard font dialog edits FontRegisterTitel instead.
        If prg.Label = True Then
            FormSchrift.FontWelcher = 1
            FormSchrift.fnt = My.Settings.Font
            FormSchrift.CheckBoxSchatten.Checked = My.Settings.FontSchatten
            FormSchrift.CheckBoxFarbverlauf.Checked = My.Settings.FontFarbverlauf
            FormSchrift.PictureBoxFarbe.BackColor = My.Settings.FontFarbe
            FormSchrift.PictureBoxFarbverlauf.BackColor = My.Settings.FontFarbverlaufFarbe
            FormSchrift.PictureBoxSchatten.BackColor = My.Settings.FontSchattenFarbe
            FormSchrift.ComboBoxFarbverlauf.SelectedIndex = My.Settings.FontFarbverlaufRichtung
            FormSchrift.ComboBoxSchatten.SelectedIndex = My.Settings.FontSchattenRichtung
            FormSchrift.NumericUpDownSchatten.Value = My.Settings.FontSchattenStärke
            If FormSchrift.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.Font = FormSchrift.fnt
                My.Settings.FontSchatten = FormSchrift.CheckBoxSchatten.Checked
                My.Settings.FontFarbverlauf = FormSchrift.CheckBoxFarbverlauf.Checked
                My.Settings.FontFarbe = FormSchrift.PictureBoxFarbe.BackColor
                My.Settings.FontFarbverlaufFarbe = FormSchrift.PictureBoxFarbverlauf.BackColor
                My.Settings.FontSchattenFarbe = FormSchrift.PictureBoxSchatten.BackColor
                My.Settings.FontFarbverlaufRichtung = FormSchrift.ComboBoxFarbverlauf.SelectedIndex
                My.Settings.FontSchattenRichtung = FormSchrift.ComboBoxSchatten.SelectedIndex
                My.Settings.FontSchattenStärke = FormSchrift.NumericUpDownSchatten.Value
                prg.createVisitenkarte()
            End If
        Else
            ' fontDialogEinstellung names the setting that FontDialog1_Apply writes, so it must be
            ' set before the dialog opens.
            fontDialogEinstellung = "FontRegisterTitel"
            FontDialog1.Font = My.Settings.FontRegisterTitel
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.FontRegisterTitel = FontDialog1.Font
                prg.createBitmaps()
                prg.createVisitenkarte()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The description and free-text font buttons fill FormSchrift from their own settings, named
    ''' FontKlein and FontFrei1 to FontFrei3 plus the same suffixes as the title font's. They are
    ''' copied back only on OK; the free texts keep their positions.
    ''' </summary>
    Private Sub ButtonFontKlein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFontKlein.Click, ButtonFontFrei1.Click, ButtonFontFrei2.Click, ButtonFontFrei3.Click
        ' The sender's position in the array picks the setting group. ButtonFontKlein gives 0, so
        ' "FontKlein" and FontWelcher 2; ButtonFontFrei3 gives 3, so "FontFrei3" and FontWelcher
        ' 5. My.Settings is read and written through its name indexer, so every value passes as
        ' Object.
        Dim nr As Integer = Array.IndexOf(New Object() {ButtonFontKlein, ButtonFontFrei1, ButtonFontFrei2, ButtonFontFrei3}, sender)
        Dim name As String = New String() {"FontKlein", "FontFrei1", "FontFrei2", "FontFrei3"}(nr)
        FormSchrift.FontWelcher = nr + 2
        FormSchrift.fnt = My.Settings(name)
        FormSchrift.CheckBoxSchatten.Checked = My.Settings(name & "Schatten")
        FormSchrift.CheckBoxFarbverlauf.Checked = My.Settings(name & "Farbverlauf")
        FormSchrift.PictureBoxFarbe.BackColor = My.Settings(name & "Farbe")
        FormSchrift.PictureBoxFarbverlauf.BackColor = My.Settings(name & "FarbverlaufFarbe")
        FormSchrift.PictureBoxSchatten.BackColor = My.Settings(name & "SchattenFarbe")
        FormSchrift.ComboBoxFarbverlauf.SelectedIndex = My.Settings(name & "FarbverlaufRichtung")
        FormSchrift.ComboBoxSchatten.SelectedIndex = My.Settings(name & "SchattenRichtung")
        FormSchrift.NumericUpDownSchatten.Value = My.Settings(name & "SchattenStärke")
        If FormSchrift.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Settings(name) = FormSchrift.fnt
            My.Settings(name & "Schatten") = FormSchrift.CheckBoxSchatten.Checked
            My.Settings(name & "Farbverlauf") = FormSchrift.CheckBoxFarbverlauf.Checked
            My.Settings(name & "Farbe") = FormSchrift.PictureBoxFarbe.BackColor
            My.Settings(name & "FarbverlaufFarbe") = FormSchrift.PictureBoxFarbverlauf.BackColor
            My.Settings(name & "SchattenFarbe") = FormSchrift.PictureBoxSchatten.BackColor
            My.Settings(name & "FarbverlaufRichtung") = FormSchrift.ComboBoxFarbverlauf.SelectedIndex
            My.Settings(name & "SchattenRichtung") = FormSchrift.ComboBoxSchatten.SelectedIndex
            My.Settings(name & "SchattenStärke") = CSng(FormSchrift.NumericUpDownSchatten.Value)
            prg.createVisitenkarte()
        End If
    End Sub

    Private Sub FontDialog1_Apply(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontDialog1.Apply
        ' Apply writes the font at once and rebuilds the card. A font applied this way stays even
        ' if the dialog is then closed with Cancel.
        My.Settings(fontDialogEinstellung) = FontDialog1.Font
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' Free texts 1 to 3 of the chosen label variant: FreierText1, then b, c and d for variants 2
    ''' to 4. As with the title, only typing while the box has the focus is stored.
    ''' </summary>
    Private Sub TextBoxFreierText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFreierText1.TextChanged, TextBoxFreierText2.TextChanged, TextBoxFreierText3.TextChanged
        ' The last character of the box name gives the text number. With TextBoxFreierText2 and
        ' NumericUpDown1 at 3, the text goes to FreierText2c. A variant outside 1 to 4 stores
        ' nothing.
        Dim box As TextBox = sender
        If box.Focused Then
            Dim name As String = "FreierText" & box.Name.Substring(box.Name.Length - 1)
            Select Case NumericUpDown1.Value
                Case 1
                    My.Settings(name) = box.Text
                Case 2
                    My.Settings(name & "b") = box.Text
                Case 3
                    My.Settings(name & "c") = box.Text
                Case 4
                    My.Settings(name & "d") = box.Text
            End Select
            ' Restarting the timer on each keystroke resets its countdown, so it runs out only
            ' after a full interval without typing.
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxFreierText1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxFreierText1.LostFocus
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' A press on a free text starts moving it: verschieben 4 to 6 makes paintLabel draw that text
    ''' into prg.bmpverschieben, which PictureBox1_Paint draws shifted by x_diff / y_diff. The
    ''' texts' rectangles are in millimetres of the label, whose origin on the preview is
    ''' prg.diffX / prg.diffY and whose scale is prg.mmX and prg.mmY times prg.Zoom.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Converts the pixel position into label millimetres. With diffX 20, mmX 3.78 and Zoom 1,
        ' a press at X 58 gives (58 - 20) / 3.78 ≈ 10.05 mm. The rectangles are tested in order 1,
        ' 2, 3, so where they overlap the lower number wins. A press outside all three starts no
        ' move.
        Dim punkt As New PointF((e.X - prg.diffX) / (prg.mmX * prg.Zoom), (e.Y - prg.diffY) / (prg.mmY * prg.Zoom))
        If prg.recTextFrei1.Contains(punkt) Then
            prg.verschieben = 4
        ElseIf prg.recTextFrei2.Contains(punkt) Then
            prg.verschieben = 5
        ElseIf prg.recTextFrei3.Contains(punkt) Then
            prg.verschieben = 6
        Else
            Exit Sub
        End If
        ' The press point is kept as the origin of the drag. The offsets start at 0, so the first
        ' paint shows the text at its old place.
        x_merken = e.X
        y_merken = e.Y
        x_diff = 0
        y_diff = 0
        prg.createVisitenkarte()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' The drag only updates the offset and repaints PictureBox1; the card itself is not
        ' rebuilt while the mouse moves.
        If prg.verschieben >= 4 Then
            x_diff = e.X - x_merken
            y_diff = e.Y - y_merken
            PictureBox1.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Releasing stores the moved text's new position in millimetres and ends the move.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If prg.verschieben >= 4 Then
            ' verschieben 4 to 6 maps to FontFrei1 to FontFrei3. The pixel distance from the press
            ' point is converted with the same scale as the press: a drag of 38 pixels at mmX 3.78
            ' and Zoom 1 adds about 10.05 mm. verschieben is reset before the rebuild, so the text
            ' is drawn back into the card at its new place.
            Dim name As String = "FontFrei" & (prg.verschieben - 3)
            My.Settings(name & "PositionX") += (e.X - x_merken) / (prg.mmX * prg.Zoom)
            My.Settings(name & "PositionY") += (e.Y - y_merken) / (prg.mmY * prg.Zoom)
            prg.verschieben = 0
            x_diff = 0
            y_diff = 0
            prg.createVisitenkarte()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' The pattern strips show as many thumbnails as fit between the step buttons, a page at a
    ''' time, so that the chosen one stays in view; it is framed in orange.
    ''' </summary>
    Private Sub zeichneMusterleiste(ByVal g As Graphics, ByVal bilder() As Bitmap, ByVal gewählt As Integer, ByVal links As Integer, ByVal rechts As Integer, ByVal oben As Integer)
        ' Mono paints the strips already while init hides the download link, before it has
        ' filled prg.Muster(0) and built prg.Schnitt.
        If IsNothing(bilder) OrElse IsNothing(bilder(0)) Then Exit Sub
        ' Each slot is 100 pixels wide, a 94-pixel thumbnail plus a 6-pixel gap, and only whole
        ' slots count: 430 pixels gives 4. The page begins at the selection rounded down to a
        ' multiple of that count. With selection 9 and 4 slots, the strip shows 8 to 11, clipped
        ' to the last index that exists.
        anzahlmusterbuttons = (rechts - links) \ 100
        Dim erster As Integer = (gewählt \ anzahlmusterbuttons) * anzahlmusterbuttons
        For i As Integer = erster To Math.Min(bilder.GetUpperBound(0), erster + anzahlmusterbuttons - 1)
            g.DrawImage(bilder(i), links + (i - erster) * 100, oben, 94, 77)
            ' The 97 × 80 frame, 2 pixels up and left of the thumbnail, surrounds the 94 × 77
            ' image with a 3-pixel orange pen.
            If i = gewählt Then g.DrawRectangle(New Pen(Color.Orange, 3), links + (i - erster) * 100 - 2, oben - 2, 97, 80)
        Next
    End Sub

    ''' <summary>
    ''' The thumbnail under a click, or -1 beside every thumbnail.
    ''' </summary>
    Private Function musterleisteIndex(ByVal e As MouseEventArgs, ByVal bilder() As Bitmap, ByVal gewählt As Integer, ByVal links As Integer, ByVal oben As Integer) As Integer
        ' Mirrors the layout of zeichneMusterleiste. A click whose offset in its slot is above 94
        ' lies in the gap, and clicks above or below the 77-pixel row miss. It uses
        ' anzahlmusterbuttons from the last paint, so the strip must have been painted first. With
        ' links 40, selection 9 and 4 slots, X 275 gives slot 2 at offset 35, so the result is 8 +
        ' 2 = 10.
        If e.X < links Or e.Y < oben Or e.Y > oben + 77 Or (e.X - links) Mod 100 > 94 Then Return -1
        If (e.X - links) \ 100 >= anzahlmusterbuttons Then Return -1
        Dim i As Integer = (gewählt \ anzahlmusterbuttons) * anzahlmusterbuttons + (e.X - links) \ 100
        ' Empty slots on the last page, past the last image, count as a miss.
        If i > bilder.GetUpperBound(0) Then Return -1
        Return i
    End Function

    Private Sub PanelMusterBild_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMusterBild.Paint
        ' The strip spans from 6 pixels right of the back button to 6 pixels left of the forward
        ' button, level with the back button's top.
        zeichneMusterleiste(e.Graphics, prg.Muster, My.Settings.MusterBild, ButtonMusterZurück.Right + 6, ButtonMusterVor.Left - 6, ButtonMusterZurück.Top)
    End Sub

    Private Sub PanelMusterBild_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMusterBild.MouseDown
        ' The same left edge and top as in the Paint handler are passed, so the hit test matches
        ' what was drawn.
        Dim i As Integer = musterleisteIndex(e, prg.Muster, My.Settings.MusterBild, ButtonMusterZurück.Right + 6, ButtonMusterZurück.Top)
        If i >= 0 Then
            My.Settings.MusterBild = i
            PanelMusterBild.Invalidate()
            prg.createVisitenkarte()
        End If
    End Sub

    Private Sub PanelMusterSchnitt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelMusterSchnitt.Paint
        ' The cut strip works like the pattern strip, with prg.Schnitt and MusterSchnitt in place
        ' of prg.Muster and MusterBild.
        zeichneMusterleiste(e.Graphics, prg.Schnitt, My.Settings.MusterSchnitt, ButtonSchnittZurück.Right + 6, ButtonSchnittVor.Left - 6, ButtonSchnittZurück.Top)
    End Sub

    Private Sub PanelMusterSchnitt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelMusterSchnitt.MouseDown
        ' As with the pattern strip, a click beside every thumbnail leaves the selection
        ' unchanged.
        Dim i As Integer = musterleisteIndex(e, prg.Schnitt, My.Settings.MusterSchnitt, ButtonSchnittZurück.Right + 6, ButtonSchnittZurück.Top)
        If i >= 0 Then
            My.Settings.MusterSchnitt = i
            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()
        End If
    End Sub

    Private Sub ButtonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrucken.Click, DruckenToolStripMenuItem.Click
        FormDrucken.ShowDialog()
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        ' Closing the main form ends the program; the settings are saved on exit.
        Close()
    End Sub

    Private Sub ButtonLernvideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLernvideo.Click, LernvideoAnsehenToolStripMenuItem.Click
        Try
            ' The page opens in the default handler for the address; any failure to start it is
            ' ignored.
            System.Diagnostics.Process.Start("www.vendor-homepage.example/lernvideo")
        Catch ex As Exception

        End Try
    End Sub

End Class
