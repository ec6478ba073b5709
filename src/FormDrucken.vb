' Lets the user set page margins, label spacing, printer offsets and cut marks, then previews or
' prints either numbered labels through PrintDocument1 or a 13-page register set through
' PrintDocument2, chosen by prg.Label. The controls are copied into My.Settings before each print
' or preview and again on close, and the PrintPage handlers read only My.Settings. They draw
' through prg.paintLabel and prg.paintRegister, and prg.drucken is set while a page is drawn. The
' counters druckanzahl and nr carry across pages of one job, so the buttons reset druckanzahl to 0
' before each job starts.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Xml

Public Class FormDrucken

    ''' <summary>
    ''' Labels drawn so far in the current job; while it is 0, PrintPage1 knows it is on the first
    ''' page.
    ''' </summary>
    Public druckanzahl As Integer
    ''' <summary>
    ''' Number passed to paintLabel for the next label; it cycles from Von to Bis.
    ''' </summary>
    Public nr As Integer
    ''' <summary>
    ''' Total labels in the job, recomputed on each page.
    ''' </summary>
    Public labelanzahl As Integer

    ''' <summary>
    ''' Stores the control values like setParameter and clears prg.drucken, then calls
    ''' prg.createBitmaps and createVisitenkarte only after the settings are saved, so both run with
    ''' the new values.
    ''' </summary>
    Private Sub FormDrucken_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        prg.drucken = False
        My.Settings.SeiteAbstandRechts = NumericUpDownAbstandRechts.Value
        My.Settings.SeiteRandLinks = NumericUpDownRandLinks.Value
        My.Settings.SeiteRandOben = NumericUpDownRandOben.Value
        My.Settings.DruckAusgleichX = NumericUpDownDruckAusgleichX.Value
        My.Settings.DruckAusgleichY = NumericUpDownDruckAusgleichY.Value
        My.Settings.Schnittmarken = CheckBoxSchnittmarken.Checked
        My.Settings.ÜberdruckX = NumericUpDownÜberdruckX.Value
        My.Settings.ÜberdruckY = NumericUpDownÜberdruckY.Value
        prg.createBitmaps()
        prg.createVisitenkarte()
    End Sub

    Private Sub FormDrucken_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Abfrage ob bezahlt
        If My.Settings.DruckStart = 10 Or My.Settings.DruckStart = 30 Then
            ' Runs only when the print counter DruckStart is exactly 10 or 30. It sets
            ' NichtGezahlt if any Nr element in the downloaded list equals
            ' setting.Rechnungsnummer; any failure (no network, bad XML, a DTD) is swallowed and
            ' leaves the flag as it was.
            Try
                Dim xml As New XmlDocument
                Dim xmlReader As XmlNodeReader
                Dim readerSettings As New XmlReaderSettings
                readerSettings.DtdProcessing = DtdProcessing.Prohibit

                Using listReader As System.Xml.XmlReader = System.Xml.XmlReader.Create("http://www.software-vendor.example/download/vliste.xml", readerSettings)
                    xml.Load(listReader)
                End Using
                xmlReader = New XmlNodeReader(xml)

                Do While xmlReader.ReadToFollowing("Nr")
                    ' ReadToFollowing stops on the Nr start tag; Read steps to its text node,
                    ' whose Value is compared.
                    xmlReader.Read()
                    If xmlReader.Value = setting.Rechnungsnummer Then My.Settings.NichtGezahlt = True
                Loop
            Catch ex As Exception
            End Try
        End If
        'Sichtbarkeit des Formular
        If prg.Label Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If
        'Vorgabewerte setzen
        NumericUpDownAbstandRechts.Value = My.Settings.SeiteAbstandRechts
        NumericUpDownRandLinks.Value = My.Settings.SeiteRandLinks
        NumericUpDownRandOben.Value = My.Settings.SeiteRandOben
        NumericUpDownDruckAusgleichX.Value = My.Settings.DruckAusgleichX
        NumericUpDownDruckAusgleichY.Value = My.Settings.DruckAusgleichY
        ' The page count always starts at 1 and is not restored from the settings.
        NumericUpDownSeitenanzahl.Value = 1
        NumericUpDownÜberdruckX.Value = My.Settings.ÜberdruckX
        NumericUpDownÜberdruckY.Value = My.Settings.ÜberdruckY
        CheckBoxSchnittmarken.Checked = My.Settings.Schnittmarken
    End Sub

    Private Sub ButtonAbbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbruch.Click
        ' Cancelling still saves the values the user entered.
        setParameter()
        Close()
    End Sub

    Private Sub ButtonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDrucken.Click
        Dim erg As DialogResult
        ' Counts every click on Print, even if the dialog is then cancelled; Load tests 10 and 30,
        ' this handler tests above 15, and PrintPage1 tests above 20.
        My.Settings.DruckStart += 1
        setParameter()
        prg.vorschau = False
        If prg.Label Then
            ' Label jobs offer pages 1 to 1, register jobs 1 to 13; PrintDocument2_PrintPage reads
            ' FromPage and ToPage.
            Me.PrintDialog1.PrinterSettings.FromPage = 1
            Me.PrintDialog1.PrinterSettings.ToPage = 1
        Else
            Me.PrintDialog1.PrinterSettings.FromPage = 1
            Me.PrintDialog1.PrinterSettings.ToPage = 13
        End If
        ' End closes the whole application here, before the dialog opens.
        If My.Settings.DruckStart > 15 And My.Settings.NichtGezahlt Then End
        erg = Me.PrintDialog1.ShowDialog()
        If erg = Windows.Forms.DialogResult.OK Then
            druckanzahl = 0
            ' Mono's print preview leaves its preview controller on the document; printing needs
            ' the standard one back. The preview puts its own on again only when the document holds
            ' no PrintControllerWithStatusDialog, so after printing the documents get a plain one.
            Me.PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
            Me.PrintDocument2.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
            If prg.Label Then
                Me.PrintDocument1.PrinterSettings = Me.PrintDialog1.PrinterSettings
                Me.PrintDocument1.Print()
            Else
                Me.PrintDocument2.PrinterSettings = Me.PrintDialog1.PrinterSettings
                Me.PrintDocument2.Print()
            End If
            Me.PrintDocument1.PrintController = New StandardPrintController
            Me.PrintDocument2.PrintController = New StandardPrintController
        End If
    End Sub

    Private Sub ButtonVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVorschau.Click
        setParameter()
        prg.vorschau = True
        If prg.Label Then
            ' prg.vorschau is True here, so the handlers skip the hard-margin and DruckAusgleich
            ' shifts.
            Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Else
            Me.PrintPreviewDialog1.Document = Me.PrintDocument2
        End If
        druckanzahl = 0
        Me.PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Must run before printing, because the PrintPage handlers read My.Settings, not the controls.
    ''' </summary>
    Public Sub setParameter()
        My.Settings.SeiteAbstandRechts = NumericUpDownAbstandRechts.Value
        My.Settings.SeiteRandLinks = NumericUpDownRandLinks.Value
        My.Settings.SeiteRandOben = NumericUpDownRandOben.Value
        My.Settings.DruckAusgleichX = NumericUpDownDruckAusgleichX.Value
        My.Settings.DruckAusgleichY = NumericUpDownDruckAusgleichY.Value
        My.Settings.Schnittmarken = CheckBoxSchnittmarken.Checked
        My.Settings.ÜberdruckX = NumericUpDownÜberdruckX.Value
        My.Settings.ÜberdruckY = NumericUpDownÜberdruckY.Value
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Schnittmarke As Pen
        ' Only the first page of a job restarts numbering at Von; later pages continue from nr.
        If druckanzahl = 0 Then nr = NumericUpDownVon.Value
        prg.drucken = True
        ' All coordinates below are in millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        e.PageSettings.Landscape = False
        e.Graphics.ScaleTransform(1.0F, 1.0F)
        ' Copies times numbers in range, e.g. Seitenanzahl 2, Von 5, Bis 7 gives 2 × 3 = 6 labels.
        labelanzahl = NumericUpDownSeitenanzahl.Value * (NumericUpDownBis.Value - NumericUpDownVon.Value + 1)
        ' The first page starts at slot Position; each later page starts at slot 1.
        Dim ivon As Integer = NumericUpDownPosition.Value
        If druckanzahl > 0 Then ivon = 1
        ' The upper bound is not what ends the loop; the page-fit test or reaching labelanzahl
        ' does.
        For i As Integer = ivon To labelanzahl + NumericUpDownPosition.Value
            e.Graphics.ResetTransform()
            If prg.vorschau = False Then
                ' Applied only when printing, so the preview is not shifted by the printer's hard
                ' margins. These are in hundredths of an inch, 0.254 mm each.
                e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX * 0.254F, -e.PageSettings.HardMarginY * 0.254F)
                e.Graphics.TranslateTransform(My.Settings.DruckAusgleichX, My.Settings.DruckAusgleichY)
            End If
            e.Graphics.TranslateTransform(My.Settings.SeiteRandLinks, My.Settings.SeiteRandOben)
            ' Labels taller than wide go in a row left to right, others in a column top to bottom.
            ' Slot i is shifted (i−1)×(size+spacing): with Breite 50 and spacing 5, slot 3 starts
            ' at 110 mm and ends at 3×50+2×5 = 160 mm. This is checked against the paper width
            ' (hundredths of an inch × 0.254) minus the left margin and a 5 mm reserve. A slot
            ' that does not fit is not drawn and the page ends.
            If My.Settings.Höhe > My.Settings.Breite Then
                e.Graphics.TranslateTransform((i - 1) * (My.Settings.Breite + My.Settings.SeiteAbstandRechts), 0)
                If i * My.Settings.Breite + (i - 1) * My.Settings.SeiteAbstandRechts > e.PageSettings.PaperSize.Width * 0.254 - My.Settings.SeiteRandLinks - 5 Then Exit For
            Else
                e.Graphics.TranslateTransform(0.0F, (i - 1) * (My.Settings.Höhe + My.Settings.SeiteAbstandRechts))
                If i * My.Settings.Höhe + (i - 1) * My.Settings.SeiteAbstandRechts > e.PageSettings.PaperSize.Height * 0.254 - My.Settings.SeiteRandOben - 5 Then Exit For
            End If
            prg.paintLabel(e.Graphics, nr)
            nr += 1
            ' With Von 5 and Bis 7 the numbers run 5, 6, 7, 5, 6, 7.
            If nr > NumericUpDownBis.Value Then nr = NumericUpDownVon.Value
            ' Draws a 4 mm cross at each corner of the label rectangle (0,0)–(Breite,Höhe) in the
            ' label's translated coordinates.
            If My.Settings.Schnittmarken = True Then
                Schnittmarke = New Pen(Color.Black)
                Schnittmarke.Width = 0.1
                e.Graphics.DrawLine(Schnittmarke, -2, 0, 2, 0)
                e.Graphics.DrawLine(Schnittmarke, 0, -2, 0, 2)
                e.Graphics.DrawLine(Schnittmarke, My.Settings.Breite - 2, 0, My.Settings.Breite + 2, 0)
                e.Graphics.DrawLine(Schnittmarke, My.Settings.Breite, -2, My.Settings.Breite, 2)
                e.Graphics.DrawLine(Schnittmarke, 0, My.Settings.Höhe - 2, 0, My.Settings.Höhe + 2)
                e.Graphics.DrawLine(Schnittmarke, -2, My.Settings.Höhe, 2, My.Settings.Höhe)
                e.Graphics.DrawLine(Schnittmarke, My.Settings.Breite - 2, My.Settings.Höhe, My.Settings.Breite + 2, My.Settings.Höhe)
                e.Graphics.DrawLine(Schnittmarke, My.Settings.Breite, My.Settings.Höhe - 2, My.Settings.Breite, My.Settings.Höhe + 2)
                Schnittmarke.Dispose()
            End If
            druckanzahl += 1
            ' Stops in mid-page once every label is drawn.
            If druckanzahl = labelanzahl Then
                Exit For
            End If
        Next
        ' Once DruckStart is above 20 and the numeric value of Rechnungsnummer lies outside
        ' 1030000 to 1040000, horizontal lines every 10 mm, 210 mm long, are drawn over the page.
        If My.Settings.DruckStart > 20 And (Val(setting.Rechnungsnummer) < 1030000 Or Val(setting.Rechnungsnummer) > 1040000) Then
            For i As Integer = 10 To 290 Step 10
                e.Graphics.DrawLine(Pens.Black, 0, i, 210, i)
            Next i
        End If
        prg.drucken = False
        ' HasMorePages True makes the print system call this handler again for the next page; when
        ' the job finishes, druckanzahl is reset for the next one.
        If druckanzahl = labelanzahl Then
            druckanzahl = 0
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Static, so the zero-based page index survives between calls and jobs. When printing from
        ' 0 it starts at FromPage−1, e.g. FromPage 3 gives index 2.
        Static registerNR As Integer
        Dim Schnittmarke As Pen
        If prg.vorschau = False Then
            If registerNR = 0 Then registerNR = Me.PrintDialog1.PrinterSettings.FromPage - 1
        End If
        prg.drucken = True
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        e.Graphics.ResetTransform()
        e.PageSettings.Landscape = False
        If prg.vorschau = False Then
            e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX * 0.254F, -e.PageSettings.HardMarginY * 0.254F)
            e.Graphics.TranslateTransform(My.Settings.DruckAusgleichX, My.Settings.DruckAusgleichY)
        End If
        prg.paintRegister(e.Graphics, registerNR)
        If My.Settings.Schnittmarken = True Then
            Schnittmarke = New Pen(Color.Black)
            Schnittmarke.Width = 0.1
            Schnittmarke.DashStyle = Drawing2D.DashStyle.DashDot
            ' Dash-dot line at x = 225 mm, from y 10 to 200 mm.
            e.Graphics.DrawLine(Schnittmarke, 225, 10, 225, 200)
            Schnittmarke.DashStyle = Drawing2D.DashStyle.Solid
            ' A short tick at the left edge, at y 148.5 mm on index 0 and at 105 mm on every other
            ' page.
            If registerNR = 0 Then e.Graphics.DrawLine(Schnittmarke, 10.0F, 148.5F, 12.0F, 148.5F) Else e.Graphics.DrawLine(Schnittmarke, 10, 105, 12, 105)
            Schnittmarke.Dispose()
        End If
        ' Versions that are not the full version stamp a notice turned 20°; the rotation is undone
        ' so later drawing is not turned.
        If Not prg.vollversion Then
            e.Graphics.RotateTransform(20)
            e.Graphics.DrawString("Sharewareversion - bitte bestellen Sie die Vollversion", New System.Drawing.Font("Arial", 7), Brushes.Black, 20, 20)
            e.Graphics.RotateTransform(-20)
        End If
        registerNR += 1
        ' Stops after index 12 (13 pages) or, when printing, once the next index equals ToPage:
        ' From 3 To 5 prints indices 2, 3 and 4, then 5 = ToPage ends the job. The reset to 0 lets
        ' the next job start over.
        If registerNR > 12 Or (prg.vorschau = False And registerNR = PrintDialog1.PrinterSettings.ToPage) Then
            registerNR = 0
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        prg.drucken = False
    End Sub

    ''' <summary>
    ''' Clears the flags so a later print applies the printer offsets again.
    ''' </summary>
    Private Sub PrintPreviewDialog1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles PrintPreviewDialog1.FormClosing
        prg.vorschau = False
        prg.drucken = False
    End Sub

    Private Sub NumericUpDownVon_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownVon.ValueChanged
        ' Keeps Bis at or above Von; raising Minimum above the current Value also raises Value to
        ' it.
        NumericUpDownBis.Minimum = NumericUpDownVon.Value
    End Sub

    Private Sub NumericUpDownBis_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownBis.ValueChanged

    End Sub

    Private Sub NumericUpDownAbstandRechts_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownAbstandRechts.ValueChanged

    End Sub

    Private Sub NumericUpDownRandLinks_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownRandLinks.ValueChanged

    End Sub
End Class
