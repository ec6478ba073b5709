Imports System.Reflection

''' <summary>
''' Starts the program once as its start does (My.Forms' FormMain, its Load and init) and gives
''' the tests the user's hand: answering the modal dialogs the program opens, clicking their
''' buttons and raising a control's mouse events.
''' </summary>
Public MustInherit Class Programm

    <OneTimeSetUp>
    Public Sub ProgrammStarten()
        ' The vendor's servers are reached through the stand-in server (stubs/Webserver).
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:8089")
        If Not FormMain.Visible Then
            FormMain.Show()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Every test starts on the label tab with label variant 1.
    ''' </summary>
    <SetUp>
    Public Sub LabelSeite()
        FormMain.TabControl1.SelectedIndex = 0
        FormMain.NumericUpDown1.Value = 1
    End Sub

    ''' <summary>
    ''' Runs aktion, which opens a modal dialog; antwort gets the first visible form other than
    ''' FormMain that passes passt and must close it. Fails when no such form opened.
    ''' </summary>
    Protected Sub BeiDialog(ByVal aktion As Action, ByVal passt As Func(Of Form, Boolean), ByVal antwort As Action(Of Form))
        Dim gesehen As Boolean = False
        Dim fehler As Exception = Nothing
        Dim uhr As New Timer With {.Interval = 100}
        Dim ticks As Integer = 0
        AddHandler uhr.Tick, Sub()
                                 Dim offen As Form() = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot FormMain AndAlso f.Visible).ToArray()
                                 Dim dialog As Form = offen.FirstOrDefault(passt)
                                 ticks += 1
                                 If dialog Is Nothing AndAlso ticks = 100 AndAlso offen.Length > 0 Then
                                     ' Another dialog opened: close it, so that the test fails instead of hanging.
                                     uhr.Stop()
                                     fehler = New Exception("Statt des erwarteten Dialogs: " & offen.Last().Text)
                                     offen.Last().Close()
                                 End If
                                 If dialog IsNot Nothing Then
                                     uhr.Stop()
                                     gesehen = True
                                     Try
                                         antwort(dialog)
                                     Catch ex As Exception
                                         ' A failed answer closes the dialog, so that the test fails instead of hanging.
                                         fehler = ex
                                         dialog.Close()
                                     End Try
                                 End If
                             End Sub
        uhr.Start()
        aktion()
        uhr.Stop()
        uhr.Dispose()
        If fehler IsNot Nothing Then Throw New Exception("Antwort auf den Dialog: " & fehler.Message, fehler)
        Assert.That(gesehen, [Is].True, "Der Dialog wurde nicht geöffnet")
    End Sub

    Protected Sub BeiDialog(Of T As Form)(ByVal aktion As Action, ByVal antwort As Action(Of T))
        BeiDialog(aktion, Function(f) TypeOf f Is T, Sub(f) antwort(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' A dialog of the runtime (file, font, print dialog, message box) by its title.
    ''' </summary>
    Protected Sub BeiDialog(ByVal aktion As Action, ByVal titel As String, ByVal antwort As Action(Of Form))
        BeiDialog(aktion, Function(f) f.Text = titel, antwort)
    End Sub

    ''' <summary>
    ''' Sets the label's size and text margin through toolbar "Größe" (FormGröße, Ok).
    ''' </summary>
    Protected Sub LabelGröße(ByVal breite As Decimal, ByVal höhe As Decimal, ByVal rand As Decimal)
        BeiDialog(Of FormGröße)(Sub() FormMain.ToolStripButtonKartengröße.PerformClick(),
                                Sub(f)
                                    f.NumericUpDownBreite.Value = breite
                                    f.NumericUpDownHöhe.Value = höhe
                                    f.NumericUpDownRand.Value = rand
                                    f.ButtonOk.PerformClick()
                                End Sub)
    End Sub

    Protected Function Steuerelemente(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Steuerelemente(k)))
    End Function

    Protected Sub Knopf(ByVal f As Form, ByVal text As String)
        Steuerelemente(f).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>
    ''' Answers a file dialog with the given path.
    ''' </summary>
    Protected Sub DateiWählen(ByVal f As Form, ByVal pfad As String, ByVal knopfText As String)
        Steuerelemente(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
        Knopf(f, knopfText)
    End Sub

    ''' <summary>
    ''' Raises a control's event as the user's mouse does, e.g. "OnMouseDown".
    ''' </summary>
    Protected Sub Maus(ByVal c As Control, ByVal ereignis As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(ereignis, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Protected Sub Warten(ByVal ms As Integer)
        Dim bis As Date = Now.AddMilliseconds(ms)
        Do While Now < bis
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Class
