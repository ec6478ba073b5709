' Stand-in for one member of Mono's Visual Basic runtime: My.Computer.Network.DownloadFile with
' showUI:=True throws NullReferenceException inside Mono's progress dialog. This partial class
' shadows My.Computer.Network with a Network whose 8-argument DownloadFile hands on to the
' runtime's own DownloadFile without the progress dialog. Compiled into the program.
Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly netzwerk As New NetworkOhneDialog

        Public Shadows ReadOnly Property Network As NetworkOhneDialog
            Get
                Return netzwerk
            End Get
        End Property
    End Class

    Friend Class NetworkOhneDialog
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Shadows Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean, ByVal onUserCancel As FileIO.UICancelOption)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite, onUserCancel)
        End Sub
    End Class
End Namespace
