Partial Public NotInheritable Class SplashScreen1

    Public Sub New()

        ' Set before the form is built; the splash screen stays up for at least 3000 ms.
        My.Application.MinimumSplashScreenDisplayTime = 3000

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The designer placeholder "Version {0}.{1:00}" is always replaced by the settings string.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Anwendungstitel festlegen
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' Wenn der Anwendungstitel nicht festgelegt wurde, den Namen der .exe-Datei ableiten
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Versionsinformationen
        Version.Text = My.Settings.Programmversion

        ' Urheberrechtsinformationen
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
