Public Class FormBild

    Private Sub ButtonDurchsuchen_Click(sender As Object, e As EventArgs) Handles ButtonDurchsuchen.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' FromFile keeps the file locked until this image is disposed, so the previous
                ' image is disposed once the new one has replaced it.
                Dim alt As Image = prg.Bild
                prg.Bild = Image.FromFile(OpenFileDialog1.FileName)
                ' The path is stored only for a file that could be read.
                My.Settings.Bildpfad = OpenFileDialog1.FileName
                PictureBoxVorschau.BackgroundImage = prg.Bild
                If Not IsNothing(alt) Then alt.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Also reached on cancel or a failed load, so the size is stored and the label redrawn
        ' either way.
        My.Settings.Bildgröße = CSng(NumericUpDownGröße.Value)
        prg.createVisitenkarte()
    End Sub


    Private Sub FormBild_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The control's 2 to 297 range holds every size paintLabel stores for a label of up to
        ' 297 mm (FormGröße's largest width).
        NumericUpDownGröße.Value = CDec(My.Settings.Bildgröße)
        Try
            If Not IsNothing(prg.Bild) Then PictureBoxVorschau.BackgroundImage = prg.Bild
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        My.Settings.Bildgröße = CSng(NumericUpDownGröße.Value)
        Close()
    End Sub

    Private Sub ButtonÜbernehmen_Click(sender As Object, e As EventArgs) Handles ButtonÜbernehmen.Click
        My.Settings.Bildgröße = CSng(NumericUpDownGröße.Value)
        prg.createVisitenkarte()
    End Sub

    Private Sub ButtonLöschen_Click(sender As Object, e As EventArgs) Handles ButtonLöschen.Click
        prg.Bild = Nothing
        My.Settings.Bildpfad = ""
        Try
            PictureBoxVorschau.BackgroundImage = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBoxFile_LostFocus(sender As Object, e As EventArgs)
        Try
            PictureBoxVorschau.BackgroundImage = Nothing
            PictureBoxVorschau.BackgroundImage = Image.FromFile(My.Settings.Bildpfad)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBoxFile_TextChanged(sender As Object, e As EventArgs)

    End Sub
End Class
