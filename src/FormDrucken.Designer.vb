<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDrucken
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDrucken))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDownVon = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownBis = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownPosition = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDownAbstandRechts = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownRandOben = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeitenanzahl = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownRandLinks = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonDrucken = New System.Windows.Forms.Button()
        Me.ButtonVorschau = New System.Windows.Forms.Button()
        Me.ButtonAbbruch = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDownÜberdruckY = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericUpDownÜberdruckX = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDownDruckAusgleichY = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDownDruckAusgleichX = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxSchnittmarken = New System.Windows.Forms.CheckBox()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownAbstandRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRandOben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeitenanzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRandLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownÜberdruckY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownÜberdruckX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDruckAusgleichY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDruckAusgleichX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownVon)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownBis)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownPosition)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownAbstandRechts)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownRandOben)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownSeitenanzahl)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownRandLinks)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 26)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(684, 343)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seiteneinstellungen"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(462, 211)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 20)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "bis"
        '
        'NumericUpDownVon
        '
        Me.NumericUpDownVon.Location = New System.Drawing.Point(338, 208)
        Me.NumericUpDownVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownVon.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDownVon.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownVon.Name = "NumericUpDownVon"
        Me.NumericUpDownVon.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownVon.TabIndex = 16
        Me.NumericUpDownVon.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownBis
        '
        Me.NumericUpDownBis.Location = New System.Drawing.Point(518, 208)
        Me.NumericUpDownBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownBis.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDownBis.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBis.Name = "NumericUpDownBis"
        Me.NumericUpDownBis.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownBis.TabIndex = 15
        Me.NumericUpDownBis.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 211)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Labelnummer von"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 291)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(343, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "An welcher Position soll der Ausdruck erfolgen?"
        '
        'NumericUpDownPosition
        '
        Me.NumericUpDownPosition.Location = New System.Drawing.Point(518, 288)
        Me.NumericUpDownPosition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownPosition.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownPosition.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownPosition.Name = "NumericUpDownPosition"
        Me.NumericUpDownPosition.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownPosition.TabIndex = 12
        Me.NumericUpDownPosition.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(620, 140)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "mm"
        '
        'NumericUpDownAbstandRechts
        '
        Me.NumericUpDownAbstandRechts.DecimalPlaces = 2
        Me.NumericUpDownAbstandRechts.Location = New System.Drawing.Point(518, 129)
        Me.NumericUpDownAbstandRechts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownAbstandRechts.Name = "NumericUpDownAbstandRechts"
        Me.NumericUpDownAbstandRechts.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownAbstandRechts.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 132)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(340, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Wie groß ist der Abstand zum nächsten Label?"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(620, 100)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "mm"
        '
        'NumericUpDownRandOben
        '
        Me.NumericUpDownRandOben.DecimalPlaces = 2
        Me.NumericUpDownRandOben.Location = New System.Drawing.Point(518, 89)
        Me.NumericUpDownRandOben.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownRandOben.Name = "NumericUpDownRandOben"
        Me.NumericUpDownRandOben.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownRandOben.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(343, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Wie groß ist der obere Rand zum ersten Label?"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(620, 258)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Stück"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(620, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "mm"
        '
        'NumericUpDownSeitenanzahl
        '
        Me.NumericUpDownSeitenanzahl.Location = New System.Drawing.Point(518, 248)
        Me.NumericUpDownSeitenanzahl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownSeitenanzahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSeitenanzahl.Name = "NumericUpDownSeitenanzahl"
        Me.NumericUpDownSeitenanzahl.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownSeitenanzahl.TabIndex = 10
        Me.NumericUpDownSeitenanzahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownRandLinks
        '
        Me.NumericUpDownRandLinks.DecimalPlaces = 2
        Me.NumericUpDownRandLinks.Location = New System.Drawing.Point(518, 49)
        Me.NumericUpDownRandLinks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownRandLinks.Name = "NumericUpDownRandLinks"
        Me.NumericUpDownRandLinks.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownRandLinks.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 251)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(294, 20)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Wieviele Labels sollen gedruckt werden?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(334, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wie groß ist der linke Rand zum ersten Label?"
        '
        'ButtonDrucken
        '
        Me.ButtonDrucken.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonDrucken.Location = New System.Drawing.Point(558, 665)
        Me.ButtonDrucken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonDrucken.Name = "ButtonDrucken"
        Me.ButtonDrucken.Size = New System.Drawing.Size(144, 51)
        Me.ButtonDrucken.TabIndex = 1
        Me.ButtonDrucken.Text = "Drucken"
        Me.ButtonDrucken.UseVisualStyleBackColor = True
        '
        'ButtonVorschau
        '
        Me.ButtonVorschau.Location = New System.Drawing.Point(405, 665)
        Me.ButtonVorschau.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonVorschau.Name = "ButtonVorschau"
        Me.ButtonVorschau.Size = New System.Drawing.Size(144, 51)
        Me.ButtonVorschau.TabIndex = 2
        Me.ButtonVorschau.Text = "Vorschau"
        Me.ButtonVorschau.UseVisualStyleBackColor = True
        '
        'ButtonAbbruch
        '
        Me.ButtonAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbruch.Location = New System.Drawing.Point(18, 665)
        Me.ButtonAbbruch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonAbbruch.Name = "ButtonAbbruch"
        Me.ButtonAbbruch.Size = New System.Drawing.Size(144, 51)
        Me.ButtonAbbruch.TabIndex = 3
        Me.ButtonAbbruch.Text = "Abbruch"
        Me.ButtonAbbruch.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownÜberdruckY)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownÜberdruckX)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownDruckAusgleichY)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownDruckAusgleichX)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CheckBoxSchnittmarken)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 378)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(684, 277)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ausdruckparameter"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(612, 182)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 20)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "mm"
        '
        'NumericUpDownÜberdruckY
        '
        Me.NumericUpDownÜberdruckY.DecimalPlaces = 2
        Me.NumericUpDownÜberdruckY.Location = New System.Drawing.Point(510, 171)
        Me.NumericUpDownÜberdruckY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownÜberdruckY.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownÜberdruckY.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownÜberdruckY.Name = "NumericUpDownÜberdruckY"
        Me.NumericUpDownÜberdruckY.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownÜberdruckY.TabIndex = 16
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 174)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(422, 20)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Um wieviel soll über den vertikalen Rand gedruckt werden?"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(612, 142)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 20)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "mm"
        '
        'NumericUpDownÜberdruckX
        '
        Me.NumericUpDownÜberdruckX.DecimalPlaces = 2
        Me.NumericUpDownÜberdruckX.Location = New System.Drawing.Point(510, 131)
        Me.NumericUpDownÜberdruckX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownÜberdruckX.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownÜberdruckX.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownÜberdruckX.Name = "NumericUpDownÜberdruckX"
        Me.NumericUpDownÜberdruckX.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownÜberdruckX.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 134)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(442, 20)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Um wieviel soll über den horizontalen Rand gedruckt werden?"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(612, 102)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "mm"
        '
        'NumericUpDownDruckAusgleichY
        '
        Me.NumericUpDownDruckAusgleichY.DecimalPlaces = 2
        Me.NumericUpDownDruckAusgleichY.Location = New System.Drawing.Point(510, 91)
        Me.NumericUpDownDruckAusgleichY.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownDruckAusgleichY.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownDruckAusgleichY.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownDruckAusgleichY.Name = "NumericUpDownDruckAusgleichY"
        Me.NumericUpDownDruckAusgleichY.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownDruckAusgleichY.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 94)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(443, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Um wieviel soll der Ausdruck nach unten verschoben werden?"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(612, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "mm"
        '
        'NumericUpDownDruckAusgleichX
        '
        Me.NumericUpDownDruckAusgleichX.DecimalPlaces = 2
        Me.NumericUpDownDruckAusgleichX.Location = New System.Drawing.Point(510, 51)
        Me.NumericUpDownDruckAusgleichX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownDruckAusgleichX.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownDruckAusgleichX.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NumericUpDownDruckAusgleichX.Name = "NumericUpDownDruckAusgleichX"
        Me.NumericUpDownDruckAusgleichX.Size = New System.Drawing.Size(93, 26)
        Me.NumericUpDownDruckAusgleichX.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 54)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(446, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Um wieviel soll der Ausdruck nach rechts verschoben werden?"
        '
        'CheckBoxSchnittmarken
        '
        Me.CheckBoxSchnittmarken.AutoSize = True
        Me.CheckBoxSchnittmarken.Location = New System.Drawing.Point(21, 215)
        Me.CheckBoxSchnittmarken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBoxSchnittmarken.Name = "CheckBoxSchnittmarken"
        Me.CheckBoxSchnittmarken.Size = New System.Drawing.Size(354, 24)
        Me.CheckBoxSchnittmarken.TabIndex = 0
        Me.CheckBoxSchnittmarken.Text = "Schnitthilfslinien und -marken mit ausdrucken"
        Me.CheckBoxSchnittmarken.UseVisualStyleBackColor = True
        '
        'FormDrucken
        '
        Me.AcceptButton = Me.ButtonDrucken
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.ButtonAbbruch
        Me.ClientSize = New System.Drawing.Size(723, 734)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonAbbruch)
        Me.Controls.Add(Me.ButtonVorschau)
        Me.Controls.Add(Me.ButtonDrucken)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDrucken"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drucken"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownAbstandRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRandOben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeitenanzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRandLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownÜberdruckY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownÜberdruckX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDruckAusgleichY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDruckAusgleichX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAbstandRechts As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRandOben As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRandLinks As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
    Friend WithEvents ButtonVorschau As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbruch As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSchnittmarken As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSeitenanzahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDruckAusgleichY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDruckAusgleichX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownÜberdruckY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownÜberdruckX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownVon As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownBis As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
