Imports Timer = System.Windows.Forms.Timer
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    '''''''''''''''''
    '' Vorschaubilder
    '''''''''''''''''
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        ' The nine cells form a 3 x 3 grid of 10 px squares on a 12 px pitch, starting at 2 px.
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 2, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 14, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 2, 26, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 14, 26, 10, 10)
        e.Graphics.FillRectangle(Brushes.LightGray, 26, 26, 10, 10)
        ' Textausrichtung 1 to 9 counts row by row from top left. For n = 6: column (6 - 1) Mod 3
        ' = 2 and row (6 - 1) \ 3 = 1, giving x = 2 + 12 * 2 = 26 and y = 2 + 12 * 1 = 14. Any
        ' other value leaves every cell grey.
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
        ' Every repaint of this box also refreshes the pattern panel and rebuilds the preview, so
        ' refreshing PictureBox2 elsewhere is enough to update the label.
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 0 is the spine label. Any other tab edits registers. prg.Label records the choice,
        ' and the font button depends on it.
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
            ' The preview is 254 px high for the label and 454 px for the register sheet.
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
        ' The bitmaps are rebuilt for the new mode before the preview is composed, the same order
        ' the other handlers use.
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub NumericUpDownRegisterNummer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownRegisterNummer.ValueChanged
        ' Only a change made by the user while the control has focus reloads the text boxes.
        ' Setting Value from code leaves the current texts alone.
        If NumericUpDownRegisterNummer.Focused = True Then
            ' Column 1 of TextRegister holds the title, 2 the description and 3 the text.
            TextBoxRegisterTitel.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 1)
            TextBoxRegisterBeschreibung.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 2)
            TextBoxRegisterText.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 3)
        End If
    End Sub

    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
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
        My.Settings.FontFrei1 = New Font("Times New Roman", 8)
        My.Settings.FontFrei1 = New Font("Times New Roman", 8)

        My.Settings.Beschreibung = ""
        My.Settings.Titel = ""

        prg.Bild = Nothing
        prg.bildHintergrund = Nothing
        prg.bildMuster = Nothing

        ' Registers 1 to 12 are cleared. Index 0 of TextRegister is not touched.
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
        My.Settings.MusterFarbverschiebung = 1
        ' Assigning a TrackBar's Value from code does not raise Scroll, so each setting is written
        ' explicitly next to its slider.
        TrackBarFarbverschiebung.Value = 1
        My.Settings.MusterTransparenz = 1
        TrackBarTransparenz.Value = 1
        ' Brightness is stored as a factor and shown on the slider times 10: 1.0 becomes 10.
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
            ' First pass: each index whose small image is missing locally is searched for under
            ' the parent of the application folder. The pass stops at the first index that cannot
            ' be found, so the loaded patterns stay numbered without gaps.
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
                        ' The large image's path comes from the small one's by replacing the name
                        ' part. The replacement applies to the whole path, not only the file name.
                        pfad3 = pfad3.Replace("MusterKlein", "Muster")
                        If File.Exists(pfad3) = False Then
                            Exit For
                        End If
                        My.Computer.FileSystem.CopyFile(pfadlist(0), pfad)
                        My.Computer.FileSystem.CopyFile(pfad3, pfad2)
                        Try
                            ' Muster grows to exactly index j. If the bitmap cannot be loaded, it
                            ' shrinks back to j - 1, so the array length keeps matching the number
                            ' of usable patterns.
                            ReDim Preserve prg.Muster(j)
                            prg.Muster(j) = New Bitmap(pfad)
                            PanelMusterBild.Refresh()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                            ReDim Preserve prg.Muster(j - 1)
                        End Try
                    Catch ex As Exception
                        Exit For
                    End Try
                End If
            Next
        Catch ex As Exception
        End Try
        Try
            pfad = prg.PfadMuster & "SF_MusterKlein"
            For j = 1 To My.Settings.MusterMax
                pfad = prg.PfadMuster & "SF_MusterKlein" & j.ToString("0000") & ".jpg"
                pfad2 = prg.PfadMuster & "SF_Muster" & j.ToString("0000") & ".jpg"
                If File.Exists(pfad) = False Then
                    ' The large image is fetched before the small one because the small file's
                    ' existence is what marks an index as present. A failed or cancelled pair is
                    ' therefore retried on the next click. The arguments show the progress UI, use
                    ' a 500 ms connection timeout, overwrite existing files and throw on cancel.
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_Muster" & j.ToString("0000") & ".jpg", pfad2, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    My.Computer.Network.DownloadFile("http://www.vendor.example/download/Grafikpaket/Muster2/SF_MusterKlein" & j.ToString("0000") & ".jpg", pfad, "", "", True, 500, True, FileIO.UICancelOption.ThrowException)
                    Try
                        ReDim Preserve prg.Muster(j)
                        prg.Muster(j) = New Bitmap(pfad)
                        ' Each downloaded pattern becomes the selected one, so after the loop the
                        ' highest new index is selected.
                        My.Settings.MusterBild = j
                        PanelMusterBild.Refresh()
                        prg.createVisitenkarte()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        ReDim Preserve prg.Muster(j - 1)
                    End Try
                End If
            Next
            ' The link is hidden only when every index up to MusterMax ran without an exception.
            LinkLabelMusterladen.Visible = False
        Catch ex As Exception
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
        ' Both blocks above catch every exception, so the cursor is always restored.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SupportanfrageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportanfrageToolStripMenuItem.Click
        ' Errors are ignored, for instance when no program handles mailto links.
        Try
            Process.Start("mailto:support@vendor.example")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBoxGedreht_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxGedreht.CheckedChanged
        My.Settings.Gedreht = CheckBoxGedreht.Checked
        ' The refresh repaints the alignment grid, and its Paint handler rebuilds the preview.
        PictureBox2.Refresh()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Until BmpText exists the bitmaps have not been built, so a resize then only repaints
            ' the panels. Any error during the rebuild is ignored.
            If IsNothing(prg.BmpText) = False Then
                prg.createBitmaps()
                prg.createVisitenkarte()
            End If

            PanelMusterBild.Refresh()
            PanelMusterSchnitt.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TrackBarFarbverschiebung_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFarbverschiebung.Scroll
        My.Settings.MusterFarbverschiebung = TrackBarFarbverschiebung.Value
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterBildStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterBildStart.Click
        ' The pattern image and pattern type go back to 0. The cut pattern is kept.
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
        ' The bitmaps are rebuilt whatever the dialog returns, since it may already have changed
        ' settings.
        FormHintergrund.auswahl = "Muster"
        FormHintergrund.ShowDialog()

        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterLöschen.Click
        ' This clears image, cut and type together, unlike the two single reset buttons.
        My.Settings.MusterBild = 0
        My.Settings.MusterSchnitt = 0
        My.Settings.Musterart = 0
        PanelMusterBild.Invalidate()
        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterZurücksetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurücksetzen.Click
        My.Settings.MusterTransparenz = 1
        My.Settings.MusterFarbverschiebung = 1
        My.Settings.MusterHelligkeit = 1
        ' Settings are reset first because the sliders are filled from them. Brightness 1 is shown
        ' as slider value 10.
        TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
        TrackBarTransparenz.Value = My.Settings.MusterTransparenz
        TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung
        prg.createVisitenkarte()
    End Sub

    Private Sub Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Register.Click

    End Sub

    Private Sub ButtonLaden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLaden.Click
        ' Reuses the menu handler so both paths behave the same.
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
        ' The header is drawn on every paint, sized to the panel.
        prg.paintGlastitel(e.Graphics, PanelTitelEinstellungen.Size, "Einstellungen")
    End Sub

    Private Sub PanelTitelAbsender_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTitelAbsender.Paint
        prg.paintGlastitel(e.Graphics, PanelTitelAbsender.Size, "Beschriftung")
    End Sub

    Private Sub ToolStripButtonKartengröße_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonKartengröße.Click
        FormGröße.ShowDialog()
    End Sub

    Private Sub ToolStripButtonSchriftGross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSchriftGross.Click
        ' In label mode, FormSchrift is filled with the current settings. They are copied back
        ' only on OK, so Cancel leaves them unchanged.
        If prg.Label = True Then
            FormSchrift.FontWelcher = 1
            FormSchrift.fnt = My.Settings.Font
            FormSchrift.CheckBoxSchatten.Checked = My.Settings.FontSchatten
            FormSchrift.CheckBoxFarbverlauf.Checked = My.Settings.FontFarbverlauf
            FormSchrift.PictureBoxFarbe.BackColor = My.Settings.FontFarbe
            FormSchrift.PictureBoxFarbverlauf.BackColor = My.Settings.FontFarbverlaufFarbe
            FormSchrift.PictureBoxSchatten.BackColor = My.Settings.FontSchattenFarbe
            ' SelectedIndex and NumericUpDown.Value throw if the stored numbers lie outside the
            ' controls' ranges.
            FormSchrift.ComboBoxFarbverlauf.SelectedIndex = My.Settings.FontFarbverlaufRichtung
            FormSchrift.ComboBoxSchatten.SelectedIndex = My.Settings.FontSchattenRichtung
            FormSchrift.NumericUpDownSchatten.Value = My.Settings.FontSchattenStärke
            If FormSchrift.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.Font = FormSchrift.fnt
                My.Settings.FontSchatten = FormSchrift.CheckBoxSchatten.Checked
                My.Settings.FontFarbverlauf = FormSchrift.CheckBoxFarbverlauf.Checked
                My.Settings.FontSchatten = FormSchrift.CheckBoxSchatten.Checked
                My.Settings.FontFarbe = FormSchrift.PictureBoxFarbe.BackColor
                My.Settings.FontFarbverlaufFarbe = FormSchrift.PictureBoxFarbverlauf.BackColor
                My.Settings.FontSchattenFarbe = FormSchrift.PictureBoxSchatten.BackColor
                My.Settings.FontFarbverlaufRichtung = FormSchrift.ComboBoxFarbverlauf.SelectedIndex
                My.Settings.FontSchattenRichtung = FormSchrift.ComboBoxSchatten.SelectedIndex
                My.Settings.FontSchattenStärke = FormSchrift.NumericUpDownSchatten.Value
                prg.createVisitenkarte()
            End If
        Else
            ' On the register sheet this button edits only the register title font. That font is
            ' baked into the bitmaps, so they are rebuilt before the preview.
            FontDialog1.Font = My.Settings.FontRegisterTitel
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.FontRegisterTitel = FontDialog1.Font
                prg.createBitmaps()
                prg.createVisitenkarte()
            End If
        End If
    End Sub

#End Region

End Class
