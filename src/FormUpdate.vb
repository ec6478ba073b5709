Public Class FormUpdate

    ''' <summary>
    ''' Shows what prg.GetUpdate read: the current version for the full version, the upgrade with
    ''' its price for the shareware.
    ''' </summary>
    Private Sub FormUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If prg.vollversion Then
            LabelVersion.Text = "Aktuelle Version: " & prg.VersionAktuell & " (installiert: " & My.Settings.Programmversion & ")"
            TextBoxNews.Text = prg.VersionNews
            LabelPreis.Text = ""
        Else
            LabelVersion.Text = "Neue Version: " & prg.VersionUpgrade & " (installiert: " & My.Settings.Programmversion & ")"
            TextBoxNews.Text = prg.VersionUpgradeNews
            LabelPreis.Text = "Preis: " & prg.VersionUpgradePreis
        End If
        ButtonDownload.Enabled = My.Settings.UpdatePfad <> ""
    End Sub

    Private Sub ButtonDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDownload.Click
        Try
            System.Diagnostics.Process.Start(My.Settings.UpdatePfad)
        Catch ex As Exception

        End Try
    End Sub
End Class
