' Handles the main window's toolbar, button, slider and menu events. Most handlers change one
' value in My.Settings (font, colour, alignment, pattern or cut index, brightness, transparency)
' and then call prg.createVisitenkarte so the shared prg object rebuilds the card preview. Dialogs
' that change images call prg.createBitmaps first, because the card is rebuilt from those bitmaps.
' prg.Label decides throughout whether the label settings or the register settings are edited and
' which print document is previewed. Holding a pattern or cut arrow starts TimerMuster, which
' keeps stepping the index until the mouse is released or leaves the button.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Centres prg.BmpText by subtracting half its size from half the box size, less 2 pixels. For
    ''' example, a 400-wide box and a 300-wide bitmap give 200 - 150 - 2 = 48. The same offset is
    ''' written to prg.diffX and prg.diffY on every paint, so they always hold the offset from the
    ''' last paint.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        If Not IsNothing(prg.BmpText) Then
            e.Graphics.DrawImage(prg.BmpText, PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2, PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2)
            e.Graphics.DrawRectangle(Pens.Black, PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2, PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2, prg.BmpText.Width, prg.BmpBack.Height)
            prg.diffX = PictureBox1.Width \ 2 - prg.BmpText.Width \ 2 - 2
            prg.diffY = PictureBox1.Height \ 2 - prg.BmpText.Height \ 2 - 2

            ' The drawing calls above use pixels, so they must come before this switch. From here
            ' on, coordinates are in millimetres, which is why the pixel offsets are divided by
            ' prg.mmX and prg.mmY.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            ' Any positive verschieben other than 3 draws the overlay at the card offset plus
            ' x_diff and y_diff. A value of 3 also adds the stored picture position scaled by
            ' prg.Zoom. A value of zero or below draws no overlay.
            If (Not prg.verschieben = 3) And prg.verschieben > 0 Then
                e.Graphics.DrawImage(prg.bmpverschieben, (prg.diffX / prg.mmX + x_diff / prg.mmX), (prg.diffY / prg.mmY + y_diff / prg.mmY))
            ElseIf prg.verschieben = 3 Then
                e.Graphics.DrawImage(prg.bmpverschieben, (prg.diffX / prg.mmX + x_diff / prg.mmX) + My.Settings.BildPositionX * prg.Zoom, (prg.diffY / prg.mmY + y_diff / prg.mmY) + My.Settings.BildPositionY * prg.Zoom)
            End If
        End If
    End Sub


    ''' <summary>
    ''' FormHintergrund.auswahl is set before the dialog opens. The bitmaps and card are rebuilt
    ''' after the dialog closes, whatever the dialog result.
    ''' </summary>
    Private Sub ButtonHintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHintergrund.Click
        FormHintergrund.auswahl = "Hintergrund"
        FormHintergrund.ShowDialog()
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' The same handler serves both buttons. prg.Label picks which font setting is edited, and
    ''' fontDialogEinstellung records that setting's name. The card is rebuilt only when the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub ButtonSchriftartKlein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSchriftKlein.Click, ButtonSchriftKleinRegister.Click
        If prg.Label Then
            fontDialogEinstellung = "FontKlein"
            FontDialog1.Font = My.Settings.FontKlein
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.FontKlein = FontDialog1.Font
                prg.createVisitenkarte()
            End If
        Else
            fontDialogEinstellung = "FontRegisterKlein"
            FontDialog1.Font = My.Settings.FontRegisterKlein
            If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.FontRegisterKlein = FontDialog1.Font
                prg.createVisitenkarte()
            End If
        End If
    End Sub

    Private Sub ButtonSchriftfarbeKlein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' In label mode this edits Textfarbe2; otherwise it edits FarbeRegisterKlein. Cancelling
        ' leaves the setting and the preview unchanged.
        If prg.Label Then
            ColorDialog1.Color = My.Settings.Textfarbe2
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.Textfarbe2 = ColorDialog1.Color
                prg.createVisitenkarte()
            End If

        Else
            ColorDialog1.Color = My.Settings.FarbeRegisterKlein
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                My.Settings.FarbeRegisterKlein = ColorDialog1.Color
                prg.createVisitenkarte()
            End If
        End If

    End Sub

    Private Sub ButtonGröße_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormGröße.ShowDialog()
    End Sub

    Private Sub ButtonVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVorschau.Click

        ' The preview flag is set and the print counter reset before the dialog opens.
        ' PrintDocument1 is shown in label mode and PrintDocument2 otherwise.
        prg.vorschau = True

        FormDrucken.druckanzahl = 0

        If prg.Label Then
            FormDrucken.PrintPreviewDialog1.Document = FormDrucken.PrintDocument1
        Else
            FormDrucken.PrintPreviewDialog1.Document = FormDrucken.PrintDocument2
        End If
        FormDrucken.PrintPreviewDialog1.ShowDialog()

    End Sub

    Private Sub ButtonA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each of the six alignment buttons stores its own number, 1 to 6, in Textausrichtung and
        ' rebuilds the card. The meaning of each number is left to createVisitenkarte.
        My.Settings.Textausrichtung = 1
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Textausrichtung = 2
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Textausrichtung = 3
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Textausrichtung = 4
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Textausrichtung = 5
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Textausrichtung = 6
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterVor.Click

        ' Keeps MusterBild within 0 to prg.Muster.GetUpperBound(0). The second check also pulls
        ' back a stored value that is already too large. For example, with five patterns (upper
        ' bound 4) and a stored 7, the first If is skipped and the second sets the value to 4.
        If My.Settings.MusterBild < prg.Muster.GetUpperBound(0) Then

            My.Settings.MusterBild += 1
        End If
        If My.Settings.MusterBild > prg.Muster.GetUpperBound(0) Then

            My.Settings.MusterBild = prg.Muster.GetUpperBound(0)
        End If

        ' Redraws the pattern thumbnail panel before the card is rebuilt.
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()

    End Sub

    Private Sub ButtonMusterZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurück.Click

        ' This mirrors the forward button: it steps down by one, and a stored negative value is
        ' reset to 0.
        If My.Settings.MusterBild > 0 Then

            My.Settings.MusterBild -= 1
        End If

        If My.Settings.MusterBild < 0 Then
            My.Settings.MusterBild = 0
        End If


        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonMusterVor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterVor.MouseDown
        ' A single timer serves all four arrow buttons. The button's Click handler still makes its
        ' own step, so a long press gives one click step plus the timer steps.
        TimerMuster.Start()
    End Sub

    ''' <summary>
    ''' Each tick moves one step, and the focused button decides which index moves and in which
    ''' direction. If none of the four buttons has focus, nothing changes, but the timer keeps
    ''' running until a MouseUp or MouseLeave stops it.
    ''' </summary>
    Private Sub TimerMuster_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMuster.Tick
        If ButtonMusterVor.Focused Then
            If My.Settings.MusterBild < prg.Muster.GetUpperBound(0) Then
                My.Settings.MusterBild += 1
            End If
            PanelMusterBild.Invalidate()
            prg.createVisitenkarte()
        ElseIf ButtonMusterZurück.Focused Then
            If My.Settings.MusterBild > 0 Then
                My.Settings.MusterBild -= 1
            End If
            PanelMusterBild.Invalidate()
            prg.createVisitenkarte()
        ElseIf ButtonSchnittVor.Focused Then
            If My.Settings.MusterSchnitt < prg.Schnitt.GetUpperBound(0) Then
                My.Settings.MusterSchnitt += 1
            End If
            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()
        ElseIf ButtonSchnittZurück.Focused Then
            If My.Settings.MusterSchnitt > 0 Then
                My.Settings.MusterSchnitt -= 1
            End If
            PanelMusterSchnitt.Invalidate()
            prg.createVisitenkarte()
        End If

    End Sub

    Private Sub ButtonMusterVor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterVor.MouseLeave
        ' The timer is stopped on both MouseLeave and MouseUp, so dragging off a held button also
        ' ends the repetition.
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterVor_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterVor.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterZurück_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterZurück.MouseDown
        TimerMuster.Start()
    End Sub

    Private Sub ButtonMusterZurück_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMusterZurück.MouseLeave
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonMusterZurück_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonMusterZurück.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub PanelUnten_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelUnten.Paint

        ' The bottom panel's drawing is delegated to prg.paintGlastitel, using the panel's current
        ' size.
        prg.paintGlastitel(e.Graphics, PanelUnten.Size, "")

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Mono raises ValueChanged already while InitializeComponent sets Minimum, before init.
        If IsNothing(prg) Then Exit Sub
        ' The boxes show the chosen variant, so that edits land in its settings.
        setLabelText(NumericUpDown1.Value)

        ' Once setLabelText has loaded the chosen variant into the boxes, the thumbnail and the
        ' card are redrawn with it.
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub TrackBarHelligkeit_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarHelligkeit.Scroll
        ' The slider's whole-number position is divided by 10, so position 7 stores 0.7.
        My.Settings.MusterHelligkeit = TrackBarHelligkeit.Value / 10
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonSchnittZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittZurück.Click

        ' Works like the pattern back button, but on MusterSchnitt and the cut panel.
        If My.Settings.MusterSchnitt > 0 Then

            My.Settings.MusterSchnitt -= 1
        End If

        If My.Settings.MusterSchnitt < 0 Then
            My.Settings.MusterSchnitt = 0
        End If


        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonSchnittVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittVor.Click
        ' Clamps MusterSchnitt to prg.Schnitt.GetUpperBound(0) in the same way as the pattern
        ' forward button.
        If My.Settings.MusterSchnitt < prg.Schnitt.GetUpperBound(0) Then

            My.Settings.MusterSchnitt += 1
        End If
        If My.Settings.MusterSchnitt > prg.Schnitt.GetUpperBound(0) Then

            My.Settings.MusterSchnitt = prg.Schnitt.GetUpperBound(0)
        End If


        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonSchnittZurück_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittZurück.MouseDown
        TimerMuster.Start()
    End Sub

    Private Sub ButtonSchnittVor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittVor.MouseDown
        TimerMuster.Start()
    End Sub

    Private Sub ButtonSchnittVor_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittVor.MouseLeave
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonSchnittVor_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittVor.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonSchnittZurück_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSchnittZurück.MouseLeave
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonSchnittZurück_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSchnittZurück.MouseUp
        TimerMuster.Stop()
    End Sub

    Private Sub ButtonBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBild.Click
        ' After FormBild closes, the bitmaps are rebuilt first. Then the cut panel is repainted
        ' and the card rebuilt from the new bitmaps.
        FormBild.ShowDialog()
        prg.createBitmaps()
        PanelMusterSchnitt.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonBestellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBestellen.Click, BestellenToolStripMenuItem.Click, FreischaltenToolStripMenuItem.Click
        ' The order button and two menu entries all open the same modal dialog.
        FormBestellen.ShowDialog()
    End Sub

    Private Sub TrackBarTransparenz_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTransparenz.Scroll
        ' Unlike brightness, the transparency slider's value is stored without scaling.
        My.Settings.MusterTransparenz = TrackBarTransparenz.Value
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    Private Sub TrackBarFarbe_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
        Try
            ' Any exception from Process.Start, such as no program being registered for the
            ' address, is caught and ignored. The menu click therefore never ends the program.
            System.Diagnostics.Process.Start("www.vendor-homepage.example")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub HilfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click

        ' Opens the help source named in HelpProvider1.HelpNamespace, with this form as parent.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)

    End Sub

    Private Sub NachUpdatesSuchenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NachUpdatesSuchenToolStripMenuItem.Click
        ' When prg.GetUpdate returns True, a new FormUpdate instance is shown modally. Otherwise
        ' the web page is opened with the product name and the stored program version appended as
        ' query values, and any launch failure is ignored.
        If prg.GetUpdate Then
            Dim f As New FormUpdate
            f.ShowDialog()
        Else
            Try
                System.Diagnostics.Process.Start("http://www.vendor-homepage.example/steuerung.aspx?seite=update&programm=" & My.Application.Info.ProductName & "&version=" & My.Settings.Programmversion)
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
