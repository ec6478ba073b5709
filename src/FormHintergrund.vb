''' <summary>
''' A dialog that edits one of two groups of settings, chosen by auswahl, which the caller sets
''' before showing it, as FormMain does with "Muster". Load copies that group's type, colours,
''' gradient direction and file name into the controls and relabels the first and last radio
''' buttons. The two colour boxes keep the chosen colours in their BackColor until OK writes them
''' back. The image button instead writes to prg and to the settings at once.
''' </summary>
Public Class FormHintergrund
    ''' <summary>"Hintergrund" oder "Muster": bestimmt, welche Einstellungen der Dialog bearbeitet.</summary>
    Public auswahl As String

    ''' <summary>
    ''' The array order is the stored type number: RadioButton0 is type 0 and RadioButton3 is type
    ''' 3. Load and OK both rely on this order.
    ''' </summary>
    Private Function Radios() As RadioButton()
        Return {RadioButton0, RadioButton1, RadioButton2, RadioButton3}
    End Function

    ''' <summary>
    ''' Füllt die Felder aus den Einstellungen der aktuellen Auswahl.
    ''' </summary>
    Private Sub FormHintergrund_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim art, richtung As Integer
        If auswahl = "Muster" Then
            Text = "Muster"
            RadioButton0.Text = "Gewähltes Musterbild"
            RadioButton3.Text = "Eigenes Bild"
            art = My.Settings.Musterart
            richtung = My.Settings.MusterFarbüberlaufrichtung
            PictureBoxFarbe.BackColor = My.Settings.MusterFarbe
            PictureBoxFarbverlauf.BackColor = My.Settings.MusterFarbüberlauf
            LabelDatei.Text = IO.Path.GetFileName(My.Settings.MusterFile)
        Else
            Text = "Hintergrund"
            RadioButton0.Text = "Kein Hintergrund"
            RadioButton3.Text = "Bild"
            art = My.Settings.HintergrundArt
            richtung = My.Settings.HintergrundFarbüberlaufRichtung
            PictureBoxFarbe.BackColor = My.Settings.Hintergrundfarbe
            PictureBoxFarbverlauf.BackColor = My.Settings.HintergrundFarbüberlauf
            LabelDatei.Text = IO.Path.GetFileName(My.Settings.HintergrundFile)
        End If
        ' The stored type indexes the array directly, so a value outside 0 to 3 throws here.
        Radios()(art).Checked = True
        ComboBoxRichtung.SelectedIndex = richtung
    End Sub

    Private Sub Farbe_Click(sender As Object, e As EventArgs) Handles PictureBoxFarbe.Click, PictureBoxFarbverlauf.Click
        ' Both colour boxes share this handler. The dialog starts from the clicked box's current
        ' colour.
        Dim pb As PictureBox = sender
        ColorDialog1.Color = pb.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then pb.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' Lädt das Bild sofort nach prg und speichert den Pfad; Abbrechen nimmt das nicht zurück.
    ''' </summary>
    Private Sub ButtonBild_Click(sender As Object, e As EventArgs) Handles ButtonBild.Click
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            ' An unreadable file makes the Bitmap constructor throw before prg or the settings are
            ' touched. The catch then only shows the message.
            Dim bild As Image = New Bitmap(OpenFileDialog1.FileName)
            If auswahl = "Muster" Then
                ' The previous image is disposed before it is replaced.
                If Not IsNothing(prg.bildMuster) Then prg.bildMuster.Dispose()
                prg.bildMuster = bild
                My.Settings.MusterFile = OpenFileDialog1.FileName
            Else
                If Not IsNothing(prg.bildHintergrund) Then prg.bildHintergrund.Dispose()
                prg.bildHintergrund = bild
                My.Settings.HintergrundFile = OpenFileDialog1.FileName
            End If
            LabelDatei.Text = IO.Path.GetFileName(OpenFileDialog1.FileName)
            ' Checking the last button selects the image type. As with the colours, that type is
            ' written only by OK.
            RadioButton3.Checked = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Schreibt Art, Farben und Richtung; Abbrechen schreibt nichts.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        ' This is the position of the checked button in Radios order. For example, with
        ' RadioButton2 checked the stored type is 2.
        Dim art As Integer = Array.FindIndex(Radios(), Function(r) r.Checked)
        If auswahl = "Muster" Then
            My.Settings.Musterart = art
            My.Settings.MusterFarbe = PictureBoxFarbe.BackColor
            My.Settings.MusterFarbüberlauf = PictureBoxFarbverlauf.BackColor
            My.Settings.MusterFarbüberlaufrichtung = ComboBoxRichtung.SelectedIndex
        Else
            My.Settings.HintergrundArt = art
            My.Settings.Hintergrundfarbe = PictureBoxFarbe.BackColor
            My.Settings.HintergrundFarbüberlauf = PictureBoxFarbverlauf.BackColor
            My.Settings.HintergrundFarbüberlaufRichtung = ComboBoxRichtung.SelectedIndex
        End If
    End Sub
End Class
