''' <summary>
''' Lets the user edit width, height and text margin: the stored settings fill the numeric inputs on
''' load, and OK writes them back and calls prg to rebuild bitmaps and card. Preset links write
''' fixed width and height pairs straight into settings and inputs.
''' </summary>
Public Class FormGröße

    Private Sub FormGröße_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Value outside a control's Minimum or Maximum throws ArgumentOutOfRangeException.
        NumericUpDownBreite.Value = My.Settings.Breite
        NumericUpDownHöhe.Value = My.Settings.Höhe
        NumericUpDownRand.Value = My.Settings.Textrand
    End Sub

    ''' <summary>
    ''' Only this handler triggers a rebuild.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        My.Settings.Breite = NumericUpDownBreite.Value
        My.Settings.Höhe = NumericUpDownHöhe.Value
        My.Settings.Textrand = NumericUpDownRand.Value
        ' neue Bitmaps und Visitenkarte erzeugen
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    ''' <summary>
    ''' Preset 60 wide by 190 high, saved at once but not rebuilt until OK; the margin stays
    ''' unchanged.
    ''' </summary>
    Private Sub LinkLabelStandard59_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelStandard59.LinkClicked
        My.Settings.Breite = 60
        My.Settings.Höhe = 190
        NumericUpDownBreite.Value = 60
        NumericUpDownHöhe.Value = 190
    End Sub

    Private Sub LinkLabelStandard39_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelStandard39.LinkClicked
        My.Settings.Breite = 36
        My.Settings.Höhe = 190
        NumericUpDownBreite.Value = 36
        NumericUpDownHöhe.Value = 190
    End Sub

    ''' <summary>
    ''' The 60-by-190 preset turned sideways, 190 by 60.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        My.Settings.Breite = 190
        My.Settings.Höhe = 60
        NumericUpDownBreite.Value = 190
        NumericUpDownHöhe.Value = 60
    End Sub

    ''' <summary>
    ''' The 36-by-190 preset turned sideways, 190 by 36.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        My.Settings.Breite = 190
        My.Settings.Höhe = 36
        NumericUpDownBreite.Value = 190
        NumericUpDownHöhe.Value = 36
    End Sub
End Class
