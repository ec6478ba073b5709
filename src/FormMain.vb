<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

	Private x_merken As Single
	''' <summary>
	''' The Single fields start at 0 until code assigns them.
	''' </summary>
	Private y_merken As Single
	Private x_diff As Single
	Private y_diff As Single
	Private anzahlmusterbuttons As Integer
	''' <summary>
	''' FileName holds Nothing until it is assigned, so any read before then must allow for Nothing.
	''' </summary>
	Private FileName As String
	''' <summary>
	''' The font setting that the open FontDialog1 edits, for its Apply button.
	''' </summary>
	Private fontDialogEinstellung As String

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The start: init loads the patterns and shapes, then the screen scale, the licence state
    ''' and the controls are set from the stored data before the first preview is drawn.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        init()
        ' Screen pixels per millimetre, used by createBitmaps and the drag on the preview.
        Using g As Graphics = Me.CreateGraphics
            prg.mmX = g.DpiX / 25.4
            prg.mmY = g.DpiY / 25.4
        End Using
        ' Only a stored invoice number and key that pass the check unlock the full version.
        If prg.Lizenz(setting.Rechnungsnummer, setting.Freischaltcode, "") Then
            prg.vollversion = True
            prg.freischalten()
        End If
        TrackBarHelligkeit.Value = My.Settings.MusterHelligkeit * 10
        TrackBarTransparenz.Value = My.Settings.MusterTransparenz
        TrackBarFarbverschiebung.Value = My.Settings.MusterFarbverschiebung
        CheckBoxGedreht.Checked = My.Settings.Gedreht
        ' The stored pictures; an empty path or a file that is gone leaves the picture at Nothing.
        Try
            prg.Bild = Image.FromFile(My.Settings.Bildpfad)
        Catch ex As Exception
        End Try
        Try
            prg.bildHintergrund = New Bitmap(My.Settings.HintergrundFile)
        Catch ex As Exception
        End Try
        Try
            prg.bildMuster = New Bitmap(My.Settings.MusterFile)
        Catch ex As Exception
        End Try
        setLabelText(1)
        TextBoxRegisterTitel.Text = prg.TextRegister(1, 1)
        TextBoxRegisterBeschreibung.Text = prg.TextRegister(1, 2)
        TextBoxRegisterText.Text = prg.TextRegister(1, 3)
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' Shows label variant nr (1 to 4: the plain, b, c and d settings) in the label tab's boxes.
    ''' </summary>
    Sub setLabelText(ByVal nr As Integer)
        Select Case nr
            Case 1
                TextBoxLabelTitel.Text = My.Settings.Titel
                TextBoxLabelBeschreibung.Text = My.Settings.Beschreibung
                TextBoxFreierText1.Text = My.Settings.FreierText1
                TextBoxFreierText2.Text = My.Settings.FreierText2
                TextBoxFreierText3.Text = My.Settings.FreierText3
            Case 2
                TextBoxLabelTitel.Text = My.Settings.Titelb
                TextBoxLabelBeschreibung.Text = My.Settings.Beschreibungb
                TextBoxFreierText1.Text = My.Settings.FreierText1b
                TextBoxFreierText2.Text = My.Settings.FreierText2b
                TextBoxFreierText3.Text = My.Settings.FreierText3b
            Case 3
                TextBoxLabelTitel.Text = My.Settings.Titelc
                TextBoxLabelBeschreibung.Text = My.Settings.Beschreibungc
                TextBoxFreierText1.Text = My.Settings.FreierText1c
                TextBoxFreierText2.Text = My.Settings.FreierText2c
                TextBoxFreierText3.Text = My.Settings.FreierText3c
            Case 4
                TextBoxLabelTitel.Text = My.Settings.Titeld
                TextBoxLabelBeschreibung.Text = My.Settings.Beschreibungd
                TextBoxFreierText1.Text = My.Settings.FreierText1d
                TextBoxFreierText2.Text = My.Settings.FreierText2d
                TextBoxFreierText3.Text = My.Settings.FreierText3d
        End Select
    End Sub

End Class
