''' <summary>
''' Fills the about box on load from the assembly info and My.Settings; the licence line shows
''' setting's invoice number when prg.vollversion is set, otherwise the shareware label.
''' </summary>
Public Class FormInfo

    Private Sub FormInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LabelTitel.Text = My.Application.Info.Title
        LabelVersion.Text = "Version " & My.Settings.Programmversion
        LabelCopyright.Text = My.Application.Info.Copyright
        If prg.vollversion Then
            LabelLizenz.Text = "Vollversion, Rechnungsnummer " & setting.Rechnungsnummer
        Else
            LabelLizenz.Text = "Sharewareversion"
        End If
    End Sub
End Class
