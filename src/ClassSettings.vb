''' <summary>
''' Holds the stored licence data: the invoice number (Rechnungsnummer) and the activation key
''' (Freischaltcode), kept in the current user's registry.
''' </summary>
Public Class ClassSettings
    Private Const Schlüssel As String = "HKEY_CURRENT_USER\Software\SYDENOR\Ordnerlabel"

    Public Rechnungsnummer As String = ""
    Public Freischaltcode As String = ""

    Sub load()
        Rechnungsnummer = My.Computer.Registry.GetValue(Schlüssel, "Rechnungsnummer", "")
        Freischaltcode = My.Computer.Registry.GetValue(Schlüssel, "Freischaltcode", "")
        ' GetValue gives Nothing when the key itself is missing.
        If IsNothing(Rechnungsnummer) Then Rechnungsnummer = ""
        If IsNothing(Freischaltcode) Then Freischaltcode = ""
    End Sub

    Sub save()
        My.Computer.Registry.SetValue(Schlüssel, "Rechnungsnummer", Rechnungsnummer)
        My.Computer.Registry.SetValue(Schlüssel, "Freischaltcode", Freischaltcode)
    End Sub
End Class
