' Writes the current label layout to a binary file the user picks in a save dialog. The menu click
' handler sets up the dialog's start folder, then streams one fixed sequence of values through a
' BinaryWriter. The values come mainly from My.Settings, plus register texts and three images held
' on prg. The byte layout depends only on the order of the Write calls and the static type of each
' value. Anything that reads these files must consume the fields in exactly this order and with
' the same types.
Imports System.IO


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save in one pass: dialog, folder memory, then every field in file order.
    ''' Errors from the write are caught inside the Try and shown to the user rather than raised.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        Dim DateiSpeichern As New SaveFileDialog

        ' A single filter entry, so the dialog offers only the .SFOrdner extension.
        DateiSpeichern.Filter = "SYDENOR-Ordnerlabel Datendatei *.SFOrdner|*.SFOrdner"
        ' The remembered folder is used only if it still exists, so a deleted or renamed folder
        ' leaves the dialog's own default in place.
        If Directory.Exists(My.Settings.Verzeichnis) Then
            DateiSpeichern.InitialDirectory = My.Settings.Verzeichnis
        End If
        ' Runs after the settings folder check, so when the current document's file exists its
        ' folder and name win over the remembered folder.
        If File.Exists(Me.FileName) Then
            DateiSpeichern.InitialDirectory = Path.GetDirectoryName(Me.FileName)
            DateiSpeichern.FileName = Path.GetFileName(Me.FileName)
        End If

        ' Cancelling the dialog skips everything below, so neither the settings nor the file
        ' change.
        If DateiSpeichern.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The folder is remembered as soon as OK is pressed, before the write. A failed save
            ' still updates the start folder for the next dialog.
            My.Settings.Verzeichnis = Path.GetDirectoryName(DateiSpeichern.FileName)
            Try

                ' Create empties an existing file before writing.
                Using fs As New FileStream(DateiSpeichern.FileName, FileMode.Create, FileAccess.Write)
                ' sw is never disposed on its own. Each Write passes its bytes on to fs, and End
                ' Using on fs flushes and closes the file.
                Dim sw As New IO.BinaryWriter(fs)

                ' The Write overload is picked by each setting's declared type, and that fixes how
                ' many bytes it takes. Changing a setting's type in the project settings therefore
                ' shifts every later field in the file.
                sw.Write(My.Settings.Bildgröße)
                sw.Write(My.Settings.Bildpfad)
                sw.Write(My.Settings.Breite)
                sw.Write(My.Settings.DruckAusgleichX)
                sw.Write(My.Settings.DruckAusgleichY)
                ' Each font is stored as six values. The name is a length-prefixed string, the
                ' size is a 4-byte Single, and Bold, Italic, Underline and Strikeout take one byte
                ' each. The same six-value group repeats for every font below.
                sw.Write(My.Settings.Font.Name)
                sw.Write(My.Settings.Font.Size)
                sw.Write(My.Settings.Font.Bold)
                sw.Write(My.Settings.Font.Italic)
                sw.Write(My.Settings.Font.Underline)
                sw.Write(My.Settings.Font.Strikeout)
                sw.Write(My.Settings.FontKlein.Name)
                sw.Write(My.Settings.FontKlein.Size)
                sw.Write(My.Settings.FontKlein.Bold)
                sw.Write(My.Settings.FontKlein.Italic)
                sw.Write(My.Settings.FontKlein.Underline)
                sw.Write(My.Settings.FontKlein.Strikeout)

                sw.Write(My.Settings.FontRegisterTitel.Name)
                sw.Write(My.Settings.FontRegisterTitel.Size)
                sw.Write(My.Settings.FontRegisterTitel.Bold)
                sw.Write(My.Settings.FontRegisterTitel.Italic)
                sw.Write(My.Settings.FontRegisterTitel.Underline)
                sw.Write(My.Settings.FontRegisterTitel.Strikeout)
                sw.Write(My.Settings.FontRegisterKlein.Name)
                sw.Write(My.Settings.FontRegisterKlein.Size)
                sw.Write(My.Settings.FontRegisterKlein.Bold)
                sw.Write(My.Settings.FontRegisterKlein.Italic)
                sw.Write(My.Settings.FontRegisterKlein.Underline)
                sw.Write(My.Settings.FontRegisterKlein.Strikeout)

                ' Colors are stored as their 32-bit ARGB integer, so alpha is kept along with the
                ' red, green and blue parts.
                sw.Write(My.Settings.Hintergrundfarbe.ToArgb)
                sw.Write(My.Settings.Höhe)
                sw.Write(My.Settings.MusterBild)
                sw.Write(My.Settings.MusterHelligkeit)
                sw.Write(My.Settings.MusterSchnitt)
                sw.Write(My.Settings.MusterTransparenz)
                sw.Write(My.Settings.Schnittmarken)
                sw.Write(My.Settings.SeiteAbstandRechts)
                sw.Write(My.Settings.SeiteAbstandUnten)
                sw.Write(My.Settings.SeiteRandLinks)
                sw.Write(My.Settings.SeiteRandOben)
                sw.Write(My.Settings.Textausrichtung)
                sw.Write(My.Settings.Textfarbe.ToArgb)
                sw.Write(My.Settings.Textfarbe2.ToArgb)
                sw.Write(My.Settings.FarbeRegisterTitel.ToArgb)
                sw.Write(My.Settings.FarbeRegisterKlein.ToArgb)
                sw.Write(My.Settings.Textrand)
                sw.Write(My.Settings.ÜberdruckX)
                sw.Write(My.Settings.ÜberdruckY)
                sw.Write(My.Settings.Titel)
                sw.Write(My.Settings.Beschreibung)
                ' Writes 36 values, row by row. For each of the 12 rows it writes columns 1, 2 and
                ' 3 in turn, with row 1 at column 1 first and row 12 at column 3 last.
                For I As Integer = 1 To 12
                    sw.Write(prg.TextRegister(I, 1))
                    sw.Write(prg.TextRegister(I, 2))
                    sw.Write(prg.TextRegister(I, 3))
                Next

                sw.Write(My.Settings.HintergrundFile)
                sw.Write(My.Settings.MusterFile)
                ' The program version field sits at a fixed position. It comes after the register
                ' texts and before the filler block, so a reader can reach it without knowing the
                ' later fields.
                sw.Write(My.Settings.Programmversion)
                ' Writes 47 copies of the string "Res". Each one is a one-byte length prefix plus
                ' three characters, so the block always takes 188 bytes.
                For I As Integer = 1 To 47
                    sw.Write("Res")
                Next

                sw.Write(My.Settings.MusterFarbverschiebung)
                ' These enum-like and color values are converted with CSng, so each one is stored
                ' as a 4-byte Single rather than an integer. A reader must read a Single here and
                ' convert it back.
                sw.Write(CSng(My.Settings.HintergrundArt))
                sw.Write(CSng(My.Settings.HintergrundFarbüberlaufRichtung))
                sw.Write(CSng(My.Settings.HintergrundFarbüberlauf.ToArgb))
                sw.Write(CSng(My.Settings.Musterart))
                sw.Write(CSng(My.Settings.MusterFarbüberlaufrichtung))
                sw.Write(CSng(My.Settings.MusterFarbe.ToArgb))
                sw.Write(CSng(My.Settings.MusterFarbüberlauf.ToArgb))
                ' 42 Single zeros make a 168-byte block, and the loop below adds 50 False bytes.
                ' Together they put a constant 218 bytes between the fill settings and the
                ' rotation flag.
                For I As Integer = 1 To 42
                    sw.Write(0.0!)
                Next
                For I As Integer = 1 To 50
                    sw.Write(False)
                Next


                ' Everything from here to the last text field was appended after the filler
                ' blocks. These fields therefore come after every value that an older layout
                ' without them would contain.
                sw.Write(My.Settings.Gedreht)
                sw.Write(My.Settings.FontFarbe.ToArgb)
                sw.Write(My.Settings.FontKleinFarbe.ToArgb)
                sw.Write(My.Settings.FontFarbverlaufFarbe.ToArgb)
                sw.Write(My.Settings.FontKleinFarbverlaufFarbe.ToArgb)
                sw.Write(My.Settings.FontSchattenFarbe.ToArgb)
                sw.Write(My.Settings.FontKleinSchattenFarbe.ToArgb)
                sw.Write(My.Settings.FontFarbverlaufRichtung)
                sw.Write(My.Settings.FontKleinFarbverlaufRichtung)
                sw.Write(My.Settings.FontSchattenRichtung)
                sw.Write(My.Settings.FontKleinSchattenRichtung)
                sw.Write(My.Settings.FontSchattenStärke)
                sw.Write(My.Settings.FontKleinSchattenStärke)
                sw.Write(My.Settings.FontFarbverlauf)
                sw.Write(My.Settings.FontKleinFarbverlauf)
                sw.Write(My.Settings.FontSchatten)
                sw.Write(My.Settings.FontKleinSchatten)
                sw.Write(My.Settings.Autoausrichtung)
                sw.Write(My.Settings.FontPositionX)
                sw.Write(My.Settings.FontPositionY)
                sw.Write(My.Settings.FontKleinPositionX)
                sw.Write(My.Settings.FontKleinPositionY)
                sw.Write(My.Settings.BildPositionX)
                sw.Write(My.Settings.BildPositionY)
                sw.Write(My.Settings.BildAutogröße)
                sw.Write(My.Settings.FreierText1)
                sw.Write(My.Settings.FontFrei1PositionX)
                sw.Write(My.Settings.FontFrei1PositionY)
                sw.Write(My.Settings.FontFrei1Farbe.ToArgb)
                ' Each free text repeats one fixed pattern. It is text, position X and Y, color,
                ' the six font values, gradient and shadow colors, their directions, shadow
                ' strength, and then the two on/off switches.
                sw.Write(My.Settings.FontFrei1.Name)
                sw.Write(My.Settings.FontFrei1.Size)
                sw.Write(My.Settings.FontFrei1.Bold)
                sw.Write(My.Settings.FontFrei1.Italic)
                sw.Write(My.Settings.FontFrei1.Underline)
                sw.Write(My.Settings.FontFrei1.Strikeout)
                sw.Write(My.Settings.FontFrei1FarbverlaufFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei1SchattenFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei1FarbverlaufRichtung)
                sw.Write(My.Settings.FontFrei1SchattenRichtung)
                sw.Write(My.Settings.FontFrei1SchattenStärke)
                sw.Write(My.Settings.FontFrei1Farbverlauf)
                sw.Write(My.Settings.FontFrei1Schatten)
                sw.Write(My.Settings.FreierText2)
                sw.Write(My.Settings.FontFrei2PositionX)
                sw.Write(My.Settings.FontFrei2PositionY)
                sw.Write(My.Settings.FontFrei2Farbe.ToArgb)
                sw.Write(My.Settings.FontFrei2.Name)
                sw.Write(My.Settings.FontFrei2.Size)
                sw.Write(My.Settings.FontFrei2.Bold)
                sw.Write(My.Settings.FontFrei2.Italic)
                sw.Write(My.Settings.FontFrei2.Underline)
                sw.Write(My.Settings.FontFrei2.Strikeout)
                sw.Write(My.Settings.FontFrei2FarbverlaufFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei2SchattenFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei2FarbverlaufRichtung)
                sw.Write(My.Settings.FontFrei2SchattenRichtung)
                sw.Write(My.Settings.FontFrei2SchattenStärke)
                sw.Write(My.Settings.FontFrei2Farbverlauf)
                sw.Write(My.Settings.FontFrei2Schatten)

                sw.Write(My.Settings.FreierText3)
                sw.Write(My.Settings.FontFrei3PositionX)
                sw.Write(My.Settings.FontFrei3PositionY)
                sw.Write(My.Settings.FontFrei3Farbe.ToArgb)
                sw.Write(My.Settings.FontFrei3.Name)
                sw.Write(My.Settings.FontFrei3.Size)
                sw.Write(My.Settings.FontFrei3.Bold)
                sw.Write(My.Settings.FontFrei3.Italic)
                sw.Write(My.Settings.FontFrei3.Underline)
                sw.Write(My.Settings.FontFrei3.Strikeout)
                sw.Write(My.Settings.FontFrei3FarbverlaufFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei3SchattenFarbe.ToArgb)
                sw.Write(My.Settings.FontFrei3FarbverlaufRichtung)
                sw.Write(My.Settings.FontFrei3SchattenRichtung)
                sw.Write(My.Settings.FontFrei3SchattenStärke)
                sw.Write(My.Settings.FontFrei3Farbverlauf)
                sw.Write(My.Settings.FontFrei3Schatten)
                ' The b, c and d variants of the title, description and free texts come last among
                ' the text fields, after all three free text groups.
                sw.Write(My.Settings.Titelb)
                sw.Write(My.Settings.Titelc)
                sw.Write(My.Settings.Titeld)
                sw.Write(My.Settings.Beschreibungb)
                sw.Write(My.Settings.Beschreibungc)
                sw.Write(My.Settings.Beschreibungd)
                sw.Write(My.Settings.FreierText1b)
                sw.Write(My.Settings.FreierText1c)
                sw.Write(My.Settings.FreierText1d)
                sw.Write(My.Settings.FreierText2b)
                sw.Write(My.Settings.FreierText2c)
                sw.Write(My.Settings.FreierText2d)
                sw.Write(My.Settings.FreierText3b)
                sw.Write(My.Settings.FreierText3c)
                sw.Write(My.Settings.FreierText3d)


                'Bild schreiben
                Dim buff As Byte() = Nothing
                ' Each image is stored as an Int32 byte count followed by that many bytes. A
                ' missing image is stored as a count of 0 with no bytes after it, so a reader can
                ' treat 0 as no image.
                If Not IsNothing(prg.Bild) Then
                    Dim retBytes As New IO.MemoryStream()
                    ' Images are re-encoded as JPEG on every save, whatever format they were
                    ' loaded in. A transparent channel is not kept, and repeated saves re-compress
                    ' the image each time.
                    prg.Bild.Save(retBytes, System.Drawing.Imaging.ImageFormat.Jpeg)
                    buff = retBytes.ToArray()

                End If
                If Not IsNothing(buff) Then
                    sw.Write(buff.Length)
                    sw.Write(buff)
                Else
                    ' Declared as Integer so the Int32 overload is used and the zero takes four
                    ' bytes, the same width as a real length.
                    Dim I As Integer = 0
                    sw.Write(I)
                End If

                Dim buff1 As Byte() = Nothing
                ' The pattern image follows the main picture and uses the same length-prefix
                ' scheme.
                If Not IsNothing(prg.bildMuster) Then
                    Dim retBytes As New IO.MemoryStream()
                    prg.bildMuster.Save(retBytes, System.Drawing.Imaging.ImageFormat.Jpeg)
                    buff1 = retBytes.ToArray()

                End If
                If Not IsNothing(buff1) Then
                    sw.Write(buff1.Length)
                    sw.Write(buff1)
                Else
                    Dim I As Integer = 0
                    sw.Write(I)
                End If

                Dim buff2 As Byte() = Nothing
                ' The background image is the third and last block.
                If Not IsNothing(prg.bildHintergrund) Then
                    Dim retBytes As New IO.MemoryStream()
                    prg.bildHintergrund.Save(retBytes, System.Drawing.Imaging.ImageFormat.Jpeg)
                    buff2 = retBytes.ToArray()

                End If
                If Not IsNothing(buff2) Then
                    sw.Write(buff2.Length)
                    sw.Write(buff2)
                Else
                    Dim I As Integer = 0
                    sw.Write(I)
                End If
                ' End Using closes the stream, also when writing fails. Nothing is written after the
                ' background image.
                End Using


            Catch ex As Exception
                ' Only the exception text is shown. FileMode.Create has already emptied the file,
                ' so a failure midway leaves just the fields written before the error.
                MessageBox.Show(ex.Message)
            End Try

        End If
    End Sub

End Class
