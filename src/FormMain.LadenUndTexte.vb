' Loads a saved label design from a binary .SFOrdner file into My.Settings and the shared prg
' object, then rebuilds the preview; the other handlers keep settings in step with the user's text
' edits. Each edit handler writes the typed text into a setting or into prg.TextRegister and
' restarts TimerRefresh, whose tick invalidates the pattern panel and calls prg.createVisitenkarte
' once. NumericUpDown1 picks which of four label text variants (Titel, Titelb, Titelc, Titeld and
' the matching Beschreibung fields) an edit goes to. NumericUpDownRegisterNummer picks the
' register row. A click on PictureBox2 picks the text alignment from a 3×3 grid.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads fields strictly in the order they were written. BinaryReader stores no field markers,
    ''' so adding, removing or reordering any read shifts every field after it. Files whose version
    ''' string is below 4 end after the block of discarded booleans. Version 4 and later go on to
    ''' font effects, free texts, title variants and embedded images.
    ''' </summary>
    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click

        Dim DateiÖffnen As New OpenFileDialog

        With DateiÖffnen
            .Filter = "SYDENOR-Ordnerlabel Datendatei *.SFOrdner|*.SFOrdner"
            ' If the saved folder no longer exists, the dialog keeps its own default start folder.
            If System.IO.Directory.Exists(My.Settings.Verzeichnis) Then
                .InitialDirectory = My.Settings.Verzeichnis
            End If
        End With

        If DateiÖffnen.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try

                ' The path is stored before parsing, so FileName holds the chosen file even if
                ' reading fails partway.
                FileName = DateiÖffnen.FileName

                ' These are cleared first because only version 4 files carry images and free
                ' texts. Without this, loading an older file would keep the values from the
                ' previously loaded design.
                prg.Bild = Nothing
                prg.bildHintergrund = Nothing
                prg.bildMuster = Nothing
                My.Settings.FreierText1 = ""
                My.Settings.FreierText2 = ""
                My.Settings.FreierText3 = ""

                ' Using closes the file even when a read throws; the outer Catch then reports the
                ' error.
                Using DateiStream As New System.IO.FileStream(DateiÖffnen.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim r As New System.IO.BinaryReader(DateiStream)

                Dim Name As String = ""
                Dim Größe As Single
                Dim Bold As Boolean = False
                Dim Italic As Boolean = False
                Dim Underline As Boolean = False
                Dim Stroke As Boolean = False
                ' Stil starts at 0, which is FontStyle.Regular. The later font records reset it
                ' explicitly because the same variable is reused.
                Dim Stil As FontStyle

                My.Settings.Bildgröße = r.ReadSingle
                My.Settings.Bildpfad = r.ReadString
                My.Settings.Breite = r.ReadSingle
                My.Settings.DruckAusgleichX = r.ReadSingle
                My.Settings.DruckAusgleichY = r.ReadSingle

                ' Each font record is a name string, a Single size and four booleans in the order
                ' bold, italic, underline, strikeout.
                Name = r.ReadString
                Größe = r.ReadSingle
                Bold = r.ReadBoolean
                Italic = r.ReadBoolean
                Underline = r.ReadBoolean
                Stroke = r.ReadBoolean
                ' The style flags are separate bits (Bold 1, Italic 2, Underline 4, Strikeout 8),
                ' and each is added at most once, so += gives the same result as Or. For example,
                ' bold plus underline gives 5.
                If Bold = True Then
                    Stil += FontStyle.Bold
                End If
                If Italic = True Then
                    Stil += FontStyle.Italic
                End If
                If Stroke = True Then
                    Stil += FontStyle.Strikeout
                End If
                If Underline = True Then
                    Stil += FontStyle.Underline
                End If
                My.Settings.Font = New Font(Name, Größe, Stil)

                ' The reset is required because addition does not ignore repeated flags. If Stil
                ' still held Bold from the previous font, adding Bold again would give 1+1=2,
                ' which is Italic.
                Stil = FontStyle.Regular
                Name = r.ReadString
                Größe = r.ReadSingle
                Bold = r.ReadBoolean
                Italic = r.ReadBoolean
                Underline = r.ReadBoolean
                Stroke = r.ReadBoolean
                If Bold = True Then
                    Stil += FontStyle.Bold
                End If
                If Italic = True Then
                    Stil += FontStyle.Italic
                End If
                If Stroke = True Then
                    Stil += FontStyle.Strikeout
                End If
                If Underline = True Then
                    Stil += FontStyle.Underline
                End If
                My.Settings.FontKlein = New Font(Name, Größe, Stil)

                Stil = FontStyle.Regular
                Name = r.ReadString
                Größe = r.ReadSingle
                Bold = r.ReadBoolean
                Italic = r.ReadBoolean
                Underline = r.ReadBoolean
                Stroke = r.ReadBoolean
                If Bold = True Then
                    Stil += FontStyle.Bold
                End If
                If Italic = True Then
                    Stil += FontStyle.Italic
                End If
                If Stroke = True Then
                    Stil += FontStyle.Strikeout
                End If
                If Underline = True Then
                    Stil += FontStyle.Underline
                End If
                My.Settings.FontRegisterTitel = New Font(Name, Größe, Stil)

                Stil = FontStyle.Regular
                Name = r.ReadString
                Größe = r.ReadSingle
                Bold = r.ReadBoolean
                Italic = r.ReadBoolean
                Underline = r.ReadBoolean
                Stroke = r.ReadBoolean
                If Bold = True Then
                    Stil += FontStyle.Bold
                End If
                If Italic = True Then
                    Stil += FontStyle.Italic
                End If
                If Stroke = True Then
                    Stil += FontStyle.Strikeout
                End If
                If Underline = True Then
                    Stil += FontStyle.Underline
                End If
                My.Settings.FontRegisterKlein = New Font(Name, Größe, Stil)

                ' Colors are stored as packed 32-bit ARGB integers.
                My.Settings.Hintergrundfarbe = Color.FromArgb(r.ReadInt32)
                My.Settings.Höhe = r.ReadSingle
                My.Settings.MusterBild = r.ReadInt32

                ' Only indexes above the last index of prg.Muster are reset. For example, with an
                ' upper bound of 9, a stored 12 becomes 0.
                If My.Settings.MusterBild > prg.Muster.GetUpperBound(0) Then
                    My.Settings.MusterBild = 0
                End If

                My.Settings.MusterHelligkeit = r.ReadSingle
                My.Settings.MusterSchnitt = r.ReadInt32
                My.Settings.MusterTransparenz = r.ReadSingle
                My.Settings.Schnittmarken = r.ReadBoolean
                My.Settings.SeiteAbstandRechts = r.ReadSingle
                My.Settings.SeiteAbstandUnten = r.ReadSingle
                My.Settings.SeiteRandLinks = r.ReadSingle
                My.Settings.SeiteRandOben = r.ReadSingle
                My.Settings.Textausrichtung = r.ReadInt32
                My.Settings.Textfarbe = Color.FromArgb(r.ReadInt32)

                My.Settings.Textfarbe2 = Color.FromArgb(r.ReadInt32)
                My.Settings.FarbeRegisterTitel = Color.FromArgb(r.ReadInt32)
                My.Settings.FarbeRegisterKlein = Color.FromArgb(r.ReadInt32)

                My.Settings.Textrand = r.ReadSingle
                My.Settings.ÜberdruckX = r.ReadSingle
                My.Settings.ÜberdruckY = r.ReadSingle

                My.Settings.Titel = r.ReadString
                My.Settings.Beschreibung = r.ReadString

                ' Twelve registers, each with three strings (title, description, text) stored at
                ' columns 1 to 3, filled starting at row 1.
                For i As Integer = 1 To 12
                    prg.TextRegister(i, 1) = r.ReadString
                    prg.TextRegister(i, 2) = r.ReadString
                    prg.TextRegister(i, 3) = r.ReadString
                Next

                My.Settings.HintergrundFile = r.ReadString
                My.Settings.MusterFile = r.ReadString

                ' Val parses the leading number of the string, so "4.2" gives 4.2. A string with
                ' no leading digits gives 0, and the file is then treated as older than version 4.
                Dim DateiVersion As Single = Val(r.ReadString)

                ' These strings are read and discarded only to keep the reader aligned with the
                ' fields that follow.
                For i As Integer = 1 To 47
                    r.ReadString()
                Next


                'Muster:
                My.Settings.MusterFarbverschiebung = r.ReadSingle
                ' These values are stored in the file as Single and are read as such here.
                My.Settings.HintergrundArt = r.ReadSingle
                My.Settings.HintergrundFarbüberlaufRichtung = r.ReadSingle
                My.Settings.HintergrundFarbüberlauf = Color.FromArgb(r.ReadSingle)

                My.Settings.Musterart = r.ReadSingle
                My.Settings.MusterFarbüberlaufrichtung = r.ReadSingle

                My.Settings.MusterFarbe = Color.FromArgb(r.ReadSingle)
                My.Settings.MusterFarbüberlauf = Color.FromArgb(r.ReadSingle)

                ' Read and discarded for alignment, like the string block above.
                For i As Integer = 1 To 42
                    r.ReadSingle()
                Next
                ' Read and discarded for alignment; for files below version 4, the file's data
                ' ends after this block.
                For i As Integer = 1 To 50
                    r.ReadBoolean()
                Next

                ' Everything inside this block exists only from file version 4 on. Older files
                ' keep the defaults cleared at the start of loading.
                If DateiVersion >= 4 Then

                    My.Settings.Gedreht = r.ReadBoolean
                    My.Settings.FontFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontKleinFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFarbverlaufFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontKleinFarbverlaufFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontSchattenFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontKleinSchattenFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFarbverlaufRichtung = r.ReadInt32
                    My.Settings.FontKleinFarbverlaufRichtung = r.ReadInt32
                    My.Settings.FontSchattenRichtung = r.ReadInt32
                    My.Settings.FontKleinSchattenRichtung = r.ReadInt32
                    My.Settings.FontSchattenStärke = r.ReadSingle
                    My.Settings.FontKleinSchattenStärke = r.ReadSingle
                    My.Settings.FontFarbverlauf = r.ReadBoolean
                    My.Settings.FontKleinFarbverlauf = r.ReadBoolean
                    My.Settings.FontSchatten = r.ReadBoolean
                    My.Settings.FontKleinSchatten = r.ReadBoolean
                    My.Settings.Autoausrichtung = r.ReadBoolean
                    My.Settings.FontPositionX = r.ReadSingle
                    My.Settings.FontPositionY = r.ReadSingle
                    My.Settings.FontKleinPositionX = r.ReadSingle
                    My.Settings.FontKleinPositionY = r.ReadSingle
                    My.Settings.BildPositionX = r.ReadSingle
                    My.Settings.BildPositionY = r.ReadSingle
                    My.Settings.BildAutogröße = r.ReadBoolean
                    ' The first of three free-text blocks: text, position, color, a font record,
                    ' then gradient and shadow settings.
                    My.Settings.FreierText1 = r.ReadString
                    My.Settings.FontFrei1PositionX = r.ReadSingle
                    My.Settings.FontFrei1PositionY = r.ReadSingle
                    My.Settings.FontFrei1Farbe = Color.FromArgb(r.ReadInt32)

                    ' Same font record layout and reset as in the fonts read earlier.
                    Stil = FontStyle.Regular
                    Name = r.ReadString
                    Größe = r.ReadSingle
                    Bold = r.ReadBoolean
                    Italic = r.ReadBoolean
                    Underline = r.ReadBoolean
                    Stroke = r.ReadBoolean
                    If Bold = True Then
                        Stil += FontStyle.Bold
                    End If
                    If Italic = True Then
                        Stil += FontStyle.Italic
                    End If
                    If Stroke = True Then
                        Stil += FontStyle.Strikeout
                    End If
                    If Underline = True Then
                        Stil += FontStyle.Underline
                    End If
                    My.Settings.FontFrei1 = New Font(Name, Größe, Stil)


                    My.Settings.FontFrei1FarbverlaufFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei1SchattenFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei1FarbverlaufRichtung = r.ReadInt32
                    My.Settings.FontFrei1SchattenRichtung = r.ReadInt32
                    My.Settings.FontFrei1SchattenStärke = r.ReadSingle
                    My.Settings.FontFrei1Farbverlauf = r.ReadBoolean
                    My.Settings.FontFrei1Schatten = r.ReadBoolean

                    My.Settings.FreierText2 = r.ReadString
                    My.Settings.FontFrei2PositionX = r.ReadSingle
                    My.Settings.FontFrei2PositionY = r.ReadSingle


                    My.Settings.FontFrei2Farbe = Color.FromArgb(r.ReadInt32)

                    ' Same font record layout for the second free text.
                    Stil = FontStyle.Regular
                    Name = r.ReadString
                    Größe = r.ReadSingle
                    Bold = r.ReadBoolean
                    Italic = r.ReadBoolean
                    Underline = r.ReadBoolean
                    Stroke = r.ReadBoolean
                    If Bold = True Then
                        Stil += FontStyle.Bold
                    End If
                    If Italic = True Then
                        Stil += FontStyle.Italic
                    End If
                    If Stroke = True Then
                        Stil += FontStyle.Strikeout
                    End If
                    If Underline = True Then
                        Stil += FontStyle.Underline
                    End If
                    My.Settings.FontFrei2 = New Font(Name, Größe, Stil)

                    My.Settings.FontFrei2FarbverlaufFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei2SchattenFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei2FarbverlaufRichtung = r.ReadInt32
                    My.Settings.FontFrei2SchattenRichtung = r.ReadInt32
                    My.Settings.FontFrei2SchattenStärke = r.ReadSingle
                    My.Settings.FontFrei2Farbverlauf = r.ReadBoolean
                    My.Settings.FontFrei2Schatten = r.ReadBoolean
                    My.Settings.FreierText3 = r.ReadString
                    My.Settings.FontFrei3PositionX = r.ReadSingle
                    My.Settings.FontFrei3PositionY = r.ReadSingle

                    My.Settings.FontFrei3Farbe = Color.FromArgb(r.ReadInt32)


                    ' Same font record layout for the third free text.
                    Stil = FontStyle.Regular
                    Name = r.ReadString
                    Größe = r.ReadSingle
                    Bold = r.ReadBoolean
                    Italic = r.ReadBoolean
                    Underline = r.ReadBoolean
                    Stroke = r.ReadBoolean
                    If Bold = True Then
                        Stil += FontStyle.Bold
                    End If
                    If Italic = True Then
                        Stil += FontStyle.Italic
                    End If
                    If Stroke = True Then
                        Stil += FontStyle.Strikeout
                    End If
                    If Underline = True Then
                        Stil += FontStyle.Underline
                    End If
                    My.Settings.FontFrei3 = New Font(Name, Größe, Stil)


                    My.Settings.FontFrei3FarbverlaufFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei3SchattenFarbe = Color.FromArgb(r.ReadInt32)
                    My.Settings.FontFrei3FarbverlaufRichtung = r.ReadInt32
                    My.Settings.FontFrei3SchattenRichtung = r.ReadInt32
                    My.Settings.FontFrei3SchattenStärke = r.ReadSingle
                    My.Settings.FontFrei3Farbverlauf = r.ReadBoolean
                    My.Settings.FontFrei3Schatten = r.ReadBoolean

                    ' The b, c and d variants are the texts that the TextChanged handlers store
                    ' when NumericUpDown1 is 2, 3 or 4.
                    My.Settings.Titelb = r.ReadString
                    My.Settings.Titelc = r.ReadString
                    My.Settings.Titeld = r.ReadString
                    My.Settings.Beschreibungb = r.ReadString
                    My.Settings.Beschreibungc = r.ReadString
                    My.Settings.Beschreibungd = r.ReadString
                    My.Settings.FreierText1b = r.ReadString
                    My.Settings.FreierText1c = r.ReadString
                    My.Settings.FreierText1d = r.ReadString
                    My.Settings.FreierText2b = r.ReadString
                    My.Settings.FreierText2c = r.ReadString
                    My.Settings.FreierText2d = r.ReadString
                    My.Settings.FreierText3b = r.ReadString
                    My.Settings.FreierText3c = r.ReadString
                    My.Settings.FreierText3d = r.ReadString


                    ' Images are read inside their own Try with an empty Catch, so a damaged or
                    ' truncated image section is ignored without a message. Settings read before
                    ' it stay, and any image not yet reached stays Nothing.
                    Try


                        ' Each image is an Int32 byte count followed by that many bytes; a count
                        ' of 0 or less means there is no image.
                        Dim iLänge As Integer = r.ReadInt32
                        prg.Bild = Nothing
                        If iLänge > 0 Then
                            Dim b As Byte() = r.ReadBytes(iLänge)
                            ' ReadBytes returns fewer bytes than asked at the end of the stream,
                            ' and an empty array leaves the image as Nothing.
                            If b.Length > 0 Then

                                ' The MemoryStream is left open because an Image created by
                                ' FromStream needs its source stream for as long as the image
                                ' lives.
                                Dim bildStream As New IO.MemoryStream(b)
                                prg.Bild = Image.FromStream(bildStream)

                            End If
                        End If

                        ' The images follow in a fixed order: Bild, bildMuster, bildHintergrund.
                        iLänge = r.ReadInt32
                        prg.bildMuster = Nothing
                        If iLänge > 0 Then
                            Dim b As Byte() = r.ReadBytes(iLänge)
                            If b.Length > 0 Then

                                Dim bildStream As New IO.MemoryStream(b)
                                prg.bildMuster = Image.FromStream(bildStream)

                            End If
                        End If

                        iLänge = r.ReadInt32
                        prg.bildHintergrund = Nothing
                        If iLänge > 0 Then
                            Dim b As Byte() = r.ReadBytes(iLänge)
                            If b.Length > 0 Then

                                Dim bildStream As New IO.MemoryStream(b)
                                prg.bildHintergrund = Image.FromStream(bildStream)

                            End If
                        End If

                    Catch ex As Exception

                    End Try
                End If

                End Using

                ' This runs after the file is closed but still inside the outer Try. A value
                ' outside a TrackBar's Minimum–Maximum range throws ArgumentOutOfRangeException,
                ' which the Catch below shows.
                TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung
                ' The brightness setting is scaled by 10 for the track bar, so 0.7 becomes 7.
                TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
                TrackBarTransparenz.Value = My.Settings.MusterTransparenz

            Catch ex As Exception
                ' Only the message is shown; settings assigned before the failure stay in place.
                MessageBox.Show(ex.Message)
            End Try


            ' These steps run even after a failed load, so the view shows whatever was read. The
            ' text boxes filled here are not focused, so their TextChanged handlers do not write
            ' the values back.
            NumericUpDown1.Value = 1
            setLabelText(1)
            ' The register boxes show the three strings of the currently selected register number.
            TextBoxRegisterTitel.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 1)
            TextBoxRegisterBeschreibung.Text = prg.TextRegister(CInt(NumericUpDownRegisterNummer.Value), 2)
            TextBoxRegisterText.Text = prg.TextRegister(NumericUpDownRegisterNummer.Value, 3)


            ' The form is repainted, both pattern panels are invalidated, and then
            ' prg.createBitmaps and prg.createVisitenkarte are called in that order.
            Me.Refresh()
            PanelMusterBild.Invalidate()
            PanelMusterSchnitt.Invalidate()
            prg.createBitmaps()
            prg.createVisitenkarte()
        End If
    End Sub


    ''' <summary>
    ''' Opens the info window as a modal dialog through its default form instance.
    ''' </summary>
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        FormInfo.ShowDialog()
    End Sub


    ''' <summary>
    ''' The timer is stopped first so it acts as a one-shot: each burst of edits causes only one
    ''' redraw.
    ''' </summary>
    Private Sub TimerRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRefresh.Tick
        TimerRefresh.Stop()
        PanelMusterBild.Invalidate()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' The Focused check makes only user typing write to the settings. Text set by code, such as
    ''' after loading, raises TextChanged too but is skipped.
    ''' </summary>
    Private Sub TextBoxLabelTitel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLabelTitel.TextChanged
        If TextBoxLabelTitel.Focused Then
            ' NumericUpDown1 values 1 to 4 map to Titel, Titelb, Titelc and Titeld. Any other
            ' value stores nothing but still restarts the timer.
            Select Case NumericUpDown1.Value
                Case 1
                    My.Settings.Titel = TextBoxLabelTitel.Text
                Case 2
                    My.Settings.Titelb = TextBoxLabelTitel.Text
                Case 3
                    My.Settings.Titelc = TextBoxLabelTitel.Text
                Case 4
                    My.Settings.Titeld = TextBoxLabelTitel.Text
            End Select
            ' Stop followed by Start restarts the full interval, so the preview redraws only after
            ' typing pauses.
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxLabelBeschreibung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLabelBeschreibung.TextChanged
        If TextBoxLabelBeschreibung.Focused Then
            ' Same variant mapping as for the title, applied to the Beschreibung settings.
            Select Case NumericUpDown1.Value
                Case 1
                    My.Settings.Beschreibung = TextBoxLabelBeschreibung.Text
                Case 2
                    My.Settings.Beschreibungb = TextBoxLabelBeschreibung.Text
                Case 3
                    My.Settings.Beschreibungc = TextBoxLabelBeschreibung.Text
                Case 4
                    My.Settings.Beschreibungd = TextBoxLabelBeschreibung.Text
            End Select
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxRegisterText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRegisterText.TextChanged
        If TextBoxRegisterText.Focused = True Then
            ' Column 3 of the selected register holds its text. The Decimal from the spinner is
            ' converted to Integer for the array index.
            prg.TextRegister(CInt(NumericUpDownRegisterNummer.Value), 3) = TextBoxRegisterText.Text
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxRegisterTitel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRegisterTitel.TextChanged
        If TextBoxRegisterTitel.Focused = True Then
            ' Column 1 of the selected register holds its title.
            prg.TextRegister(CInt(NumericUpDownRegisterNummer.Value), 1) = TextBoxRegisterTitel.Text
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub

    Private Sub TextBoxRegisterBeschreibung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRegisterBeschreibung.TextChanged
        If TextBoxRegisterBeschreibung.Focused = True Then
            ' Column 2 of the selected register holds its description.
            prg.TextRegister(CInt(NumericUpDownRegisterNummer.Value), 2) = TextBoxRegisterBeschreibung.Text
            TimerRefresh.Stop()
            TimerRefresh.Start()
        End If
    End Sub


    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub PictureBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
        ' The picture is read as 12-pixel cells, three per row, numbered from 1. For example,
        ' X=30, Y=15 gives row 1 and column 2, so 1*3+1+2 = 6.
        Dim wert As Integer = (e.Y \ 12) * 3 + 1
        wert += e.X \ 12
        ' Only the values 1 to 9 are stored. A click with Y of 36 or more gives 10 or higher and
        ' is ignored.
        If wert > 0 And wert <= 9 Then
            My.Settings.Textausrichtung = wert
        End If
        ' The picture is redrawn right away, even when the click was ignored, so the marked cell
        ' matches the setting.
        PictureBox2.Refresh()
    End Sub

End Class
