''' <summary>
''' Runs last (fixtures run in name order): Datei > Beenden closes the main window.
''' </summary>
<TestFixture>
Public Class ZuletztTests
    Inherits Programm

    <Test>
    Public Sub BeendenSchließtDasHauptfenster()
        Dim fenster As Form = FormMain
        FormMain.BeendenToolStripMenuItem.PerformClick()
        Assert.That(fenster.IsDisposed, [Is].True)
    End Sub
End Class
