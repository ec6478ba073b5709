Public Class FormSchrift

    ''' <summary>
    ''' The font being edited. The caller sets it before ShowDialog and reads it back on OK.
    ''' </summary>
    Public fnt As Font

    ''' <summary>
    ''' Which font is edited: 1 title, 2 description, 3 to 5 free texts 1 to 3.
    ''' </summary>
    Public FontWelcher As Integer

    ''' <summary>
    ''' Also runs on VisibleChanged, because the default instance is reused and the caller sets
    ''' fnt and FontWelcher anew before every ShowDialog. Updating twice is harmless.
    ''' </summary>
    Private Sub FormSchrift_Load(sender As Object, e As EventArgs) Handles MyBase.Load, MyBase.VisibleChanged
        Select Case FontWelcher
            Case 1 : Text = "Schrift Titel"
            Case 2 : Text = "Schrift Beschreibung"
            Case 3 To 5 : Text = "Schrift freier Text " & (FontWelcher - 2).ToString
            Case Else : Text = "Schrift"
        End Select
        zeigeSchriftart()
    End Sub

    Private Sub zeigeSchriftart()
        If IsNothing(fnt) Then
            LabelSchriftart.Text = ""
        Else
            LabelSchriftart.Text = fnt.Name & ", " & fnt.SizeInPoints.ToString("0.##") & " pt"
        End If
    End Sub

    ''' <summary>
    ''' Only fnt changes here; My.Settings is written by the caller, and only on OK.
    ''' </summary>
    Private Sub ButtonSchriftart_Click(sender As Object, e As EventArgs) Handles ButtonSchriftart.Click
        If Not IsNothing(fnt) Then FontDialog1.Font = fnt
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fnt = FontDialog1.Font
            zeigeSchriftart()
        End If
    End Sub

    Private Sub PictureBoxFarbe_Click(sender As Object, e As EventArgs) Handles PictureBoxFarbe.Click, PictureBoxFarbverlauf.Click, PictureBoxSchatten.Click
        Dim pb As PictureBox = CType(sender, PictureBox)
        ColorDialog1.Color = pb.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pb.BackColor = ColorDialog1.Color
        End If
    End Sub
End Class
