Public Class FormBestellen

    Private Sub ButtonBestellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBestellen.Click
        ' Opens the order page in the browser. Errors are ignored, as for the homepage.
        Try
            System.Diagnostics.Process.Start("http://www.vendor-homepage.example/steuerung.aspx?seite=bestellen&programm=" & My.Application.Info.ProductName)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' prg.Lizenz decides. Only a passing invoice number and key are stored and unlock the full
    ''' version; anything else shows a message and changes nothing.
    ''' </summary>
    Private Sub ButtonFreischalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFreischalten.Click
        Dim ReNr As String = TextBoxRechnungsnummer.Text.Trim
        Dim Key As String = TextBoxFreischaltcode.Text.Trim
        Dim gültig As Boolean = False
        Try
            gültig = prg.Lizenz(ReNr, Key, "")
        Catch ex As Exception
            ' Lizenz throws where the invoice number gives a key size TripleDES refuses: no pass.
        End Try
        If ReNr = "" Or Key = "" Then
            LabelMeldung.Text = "Bitte geben Sie Rechnungsnummer und Freischaltcode ein."
        ElseIf gültig Then
            setting.Rechnungsnummer = ReNr
            setting.Freischaltcode = Key
            setting.save()
            prg.vollversion = True
            prg.freischalten()
            MessageBox.Show("Vielen Dank! Die Vollversion ist freigeschaltet.", Me.Text)
            Close()
        Else
            LabelMeldung.Text = "Rechnungsnummer oder Freischaltcode ist ungültig."
        End If
    End Sub
End Class
