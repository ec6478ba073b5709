Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LernvideoAnsehenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.HomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUpdatesSuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BestellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreischaltenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportanfrageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelVisitenkarte = New System.Windows.Forms.Panel()
        Me.Panelmitte = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelLinks = New System.Windows.Forms.Panel()
        Me.PanelTitelAbsender = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Label = New System.Windows.Forms.TabPage()
        Me.TextBoxLabelBeschreibung = New System.Windows.Forms.TextBox()
        Me.TextBoxLabelTitel = New System.Windows.Forms.TextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ButtonFontFrei3 = New System.Windows.Forms.Button()
        Me.ButtonFontFrei2 = New System.Windows.Forms.Button()
        Me.ButtonFontFrei1 = New System.Windows.Forms.Button()
        Me.CheckBoxGedreht = New System.Windows.Forms.CheckBox()
        Me.TextBoxFreierText3 = New System.Windows.Forms.TextBox()
        Me.LabelAusrichtung = New System.Windows.Forms.Label()
        Me.TextBoxFreierText2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxFreierText1 = New System.Windows.Forms.TextBox()
        Me.ButtonFontKlein = New System.Windows.Forms.Button()
        Me.ButtonFontGroß = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Register = New System.Windows.Forms.TabPage()
        Me.LabelRegister = New System.Windows.Forms.Label()
        Me.ButtonSchriftKleinRegister = New System.Windows.Forms.Button()
        Me.ButtonSchriftGroßRegister = New System.Windows.Forms.Button()
        Me.TextBoxRegisterBeschreibung = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxRegisterText = New System.Windows.Forms.TextBox()
        Me.TextBoxRegisterTitel = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownRegisterNummer = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panelrechts = New System.Windows.Forms.Panel()
        Me.ButtonMusterZurücksetzen = New System.Windows.Forms.Button()
        Me.LabelHelligkeit = New System.Windows.Forms.Label()
        Me.TrackBarHelligkeit = New System.Windows.Forms.TrackBar()
        Me.LabelFarbverschiebung = New System.Windows.Forms.Label()
        Me.TrackBarFarbverschiebung = New System.Windows.Forms.TrackBar()
        Me.LabelTransparenz = New System.Windows.Forms.Label()
        Me.TrackBarTransparenz = New System.Windows.Forms.TrackBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonKartengröße = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSchriftGross = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSchriftKlein = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHintergrund = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBild = New System.Windows.Forms.ToolStripButton()
        Me.PanelTitelEinstellungen = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelUnten = New System.Windows.Forms.Panel()
        Me.ButtonBestellen = New System.Windows.Forms.Button()
        Me.ButtonLernvideo = New System.Windows.Forms.Button()
        Me.ButtonLaden = New System.Windows.Forms.Button()
        Me.ButtonSpeichernBrief = New System.Windows.Forms.Button()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonVorschau = New System.Windows.Forms.Button()
        Me.ButtonDrucken = New System.Windows.Forms.Button()
        Me.PanelMusterSchnitt = New System.Windows.Forms.Panel()
        Me.ButtonDesignStart = New System.Windows.Forms.Button()
        Me.ButtonMusterLöschen = New System.Windows.Forms.Button()
        Me.ButtonSchnittVor = New System.Windows.Forms.Button()
        Me.ButtonSchnittZurück = New System.Windows.Forms.Button()
        Me.PanelMusterBild = New System.Windows.Forms.Panel()
        Me.ButtonMusterBildStart = New System.Windows.Forms.Button()
        Me.ButtonMusterFarbe = New System.Windows.Forms.Button()
        Me.LinkLabelMusterladen = New System.Windows.Forms.LinkLabel()
        Me.ButtonMusterZurück = New System.Windows.Forms.Button()
        Me.ButtonMusterVor = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TimerMuster = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TimerRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.PanelVisitenkarte.SuspendLayout()
        Me.Panelmitte.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLinks.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Label.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Register.SuspendLayout()
        CType(Me.NumericUpDownRegisterNummer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panelrechts.SuspendLayout()
        CType(Me.TrackBarHelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarFarbverschiebung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.PanelUnten.SuspendLayout()
        Me.PanelMusterSchnitt.SuspendLayout()
        Me.PanelMusterBild.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(1512, 35)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.LadenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.ToolStripSeparator1, Me.DruckenToolStripMenuItem, Me.ToolStripSeparator2, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(65, 29)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Image = CType(resources.GetObject("NeuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'LadenToolStripMenuItem
        '
        Me.LadenToolStripMenuItem.Image = CType(resources.GetObject("LadenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LadenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LadenToolStripMenuItem.Name = "LadenToolStripMenuItem"
        Me.LadenToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.LadenToolStripMenuItem.Text = "Laden"
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Image = CType(resources.GetObject("SpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.SpeichernToolStripMenuItem.Text = "Speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(171, 6)
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Image = CType(resources.GetObject("DruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(174, 30)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.LernvideoAnsehenToolStripMenuItem, Me.ToolStripSeparator3, Me.HomepageToolStripMenuItem, Me.NachUpdatesSuchenToolStripMenuItem, Me.BestellenToolStripMenuItem, Me.FreischaltenToolStripMenuItem, Me.SupportanfrageToolStripMenuItem, Me.ToolStripSeparator4, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(60, 29)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Image = CType(resources.GetObject("HilfeToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HilfeToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(268, 30)
        Me.HilfeToolStripMenuItem1.Text = "Hilfe"
        '
        'LernvideoAnsehenToolStripMenuItem
        '
        Me.LernvideoAnsehenToolStripMenuItem.Image = CType(resources.GetObject("LernvideoAnsehenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LernvideoAnsehenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LernvideoAnsehenToolStripMenuItem.Name = "LernvideoAnsehenToolStripMenuItem"
        Me.LernvideoAnsehenToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.LernvideoAnsehenToolStripMenuItem.Text = "Lernvideo ansehen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(265, 6)
        '
        'HomepageToolStripMenuItem
        '
        Me.HomepageToolStripMenuItem.Image = CType(resources.GetObject("HomepageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HomepageToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HomepageToolStripMenuItem.Name = "HomepageToolStripMenuItem"
        Me.HomepageToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.HomepageToolStripMenuItem.Text = "Homepage"
        '
        'NachUpdatesSuchenToolStripMenuItem
        '
        Me.NachUpdatesSuchenToolStripMenuItem.Image = CType(resources.GetObject("NachUpdatesSuchenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NachUpdatesSuchenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NachUpdatesSuchenToolStripMenuItem.Name = "NachUpdatesSuchenToolStripMenuItem"
        Me.NachUpdatesSuchenToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.NachUpdatesSuchenToolStripMenuItem.Text = "Nach Updates suchen"
        '
        'BestellenToolStripMenuItem
        '
        Me.BestellenToolStripMenuItem.Name = "BestellenToolStripMenuItem"
        Me.BestellenToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.BestellenToolStripMenuItem.Text = "Bestellen"
        '
        'FreischaltenToolStripMenuItem
        '
        Me.FreischaltenToolStripMenuItem.Name = "FreischaltenToolStripMenuItem"
        Me.FreischaltenToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.FreischaltenToolStripMenuItem.Text = "Freischalten"
        '
        'SupportanfrageToolStripMenuItem
        '
        Me.SupportanfrageToolStripMenuItem.Image = CType(resources.GetObject("SupportanfrageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupportanfrageToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SupportanfrageToolStripMenuItem.Name = "SupportanfrageToolStripMenuItem"
        Me.SupportanfrageToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.SupportanfrageToolStripMenuItem.Text = "Supportanfrage"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(265, 6)
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Image = CType(resources.GetObject("InfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InfoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(268, 30)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'PanelVisitenkarte
        '
        Me.PanelVisitenkarte.BackColor = System.Drawing.Color.Transparent
        Me.PanelVisitenkarte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVisitenkarte.Controls.Add(Me.Panelmitte)
        Me.PanelVisitenkarte.Controls.Add(Me.PanelLinks)
        Me.PanelVisitenkarte.Controls.Add(Me.Panelrechts)
        Me.PanelVisitenkarte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelVisitenkarte.Location = New System.Drawing.Point(0, 35)
        Me.PanelVisitenkarte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelVisitenkarte.Name = "PanelVisitenkarte"
        Me.PanelVisitenkarte.Size = New System.Drawing.Size(1512, 736)
        Me.PanelVisitenkarte.TabIndex = 1
        '
        'Panelmitte
        '
        Me.Panelmitte.Controls.Add(Me.PictureBox1)
        Me.Panelmitte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panelmitte.Location = New System.Drawing.Point(486, 0)
        Me.Panelmitte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panelmitte.Name = "Panelmitte"
        Me.Panelmitte.Size = New System.Drawing.Size(806, 734)
        Me.Panelmitte.TabIndex = 42
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(806, 734)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'PanelLinks
        '
        Me.PanelLinks.BackColor = System.Drawing.Color.Transparent
        Me.PanelLinks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLinks.Controls.Add(Me.PanelTitelAbsender)
        Me.PanelLinks.Controls.Add(Me.TabControl1)
        Me.PanelLinks.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLinks.Location = New System.Drawing.Point(0, 0)
        Me.PanelLinks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelLinks.Name = "PanelLinks"
        Me.PanelLinks.Size = New System.Drawing.Size(486, 734)
        Me.PanelLinks.TabIndex = 41
        '
        'PanelTitelAbsender
        '
        Me.PanelTitelAbsender.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelTitelAbsender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTitelAbsender.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitelAbsender.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitelAbsender.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelTitelAbsender.Name = "PanelTitelAbsender"
        Me.PanelTitelAbsender.Size = New System.Drawing.Size(486, 37)
        Me.PanelTitelAbsender.TabIndex = 53
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Label)
        Me.TabControl1.Controls.Add(Me.Register)
        Me.TabControl1.Location = New System.Drawing.Point(16, 55)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(453, 642)
        Me.TabControl1.TabIndex = 36
        '
        'Label
        '
        Me.Label.BackColor = System.Drawing.Color.Transparent
        Me.Label.Controls.Add(Me.NumericUpDown1)
        Me.Label.Controls.Add(Me.TextBoxLabelBeschreibung)
        Me.Label.Controls.Add(Me.TextBoxLabelTitel)
        Me.Label.Controls.Add(Me.ButtonFontFrei3)
        Me.Label.Controls.Add(Me.ButtonFontFrei2)
        Me.Label.Controls.Add(Me.ButtonFontFrei1)
        Me.Label.Controls.Add(Me.CheckBoxGedreht)
        Me.Label.Controls.Add(Me.TextBoxFreierText3)
        Me.Label.Controls.Add(Me.LabelAusrichtung)
        Me.Label.Controls.Add(Me.TextBoxFreierText2)
        Me.Label.Controls.Add(Me.PictureBox2)
        Me.Label.Controls.Add(Me.Label12)
        Me.Label.Controls.Add(Me.TextBoxFreierText1)
        Me.Label.Controls.Add(Me.ButtonFontKlein)
        Me.Label.Controls.Add(Me.ButtonFontGroß)
        Me.Label.Controls.Add(Me.Label3)
        Me.Label.Controls.Add(Me.Label2)
        Me.Label.Controls.Add(Me.Label1)
        Me.Label.Controls.Add(Me.Label9)
        Me.Label.Location = New System.Drawing.Point(4, 29)
        Me.Label.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label.Name = "Label"
        Me.Label.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Label.Size = New System.Drawing.Size(445, 609)
        Me.Label.TabIndex = 0
        Me.Label.Text = "Label für den Ordnerrücken"
        '
        'TextBoxLabelBeschreibung
        '
        Me.TextBoxLabelBeschreibung.AcceptsReturn = True
        Me.TextBoxLabelBeschreibung.AcceptsTab = True
        Me.TextBoxLabelBeschreibung.Location = New System.Drawing.Point(16, 178)
        Me.TextBoxLabelBeschreibung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxLabelBeschreibung.Multiline = True
        Me.TextBoxLabelBeschreibung.Name = "TextBoxLabelBeschreibung"
        Me.TextBoxLabelBeschreibung.Size = New System.Drawing.Size(396, 167)
        Me.TextBoxLabelBeschreibung.TabIndex = 75
        '
        'TextBoxLabelTitel
        '
        Me.TextBoxLabelTitel.Location = New System.Drawing.Point(16, 91)
        Me.TextBoxLabelTitel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxLabelTitel.Name = "TextBoxLabelTitel"
        Me.TextBoxLabelTitel.Size = New System.Drawing.Size(358, 26)
        Me.TextBoxLabelTitel.TabIndex = 74
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.AutoSize = True
        Me.NumericUpDown1.Location = New System.Drawing.Point(357, 22)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(58, 26)
        Me.NumericUpDown1.TabIndex = 72
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ButtonFontFrei3
        '
        Me.ButtonFontFrei3.BackgroundImage = CType(resources.GetObject("ButtonFontFrei3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFontFrei3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFontFrei3.Location = New System.Drawing.Point(386, 548)
        Me.ButtonFontFrei3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFontFrei3.Name = "ButtonFontFrei3"
        Me.ButtonFontFrei3.Size = New System.Drawing.Size(28, 31)
        Me.ButtonFontFrei3.TabIndex = 71
        Me.ButtonFontFrei3.UseVisualStyleBackColor = True
        '
        'ButtonFontFrei2
        '
        Me.ButtonFontFrei2.BackgroundImage = CType(resources.GetObject("ButtonFontFrei2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFontFrei2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFontFrei2.Location = New System.Drawing.Point(386, 508)
        Me.ButtonFontFrei2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFontFrei2.Name = "ButtonFontFrei2"
        Me.ButtonFontFrei2.Size = New System.Drawing.Size(28, 31)
        Me.ButtonFontFrei2.TabIndex = 70
        Me.ButtonFontFrei2.UseVisualStyleBackColor = True
        '
        'ButtonFontFrei1
        '
        Me.ButtonFontFrei1.BackgroundImage = CType(resources.GetObject("ButtonFontFrei1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFontFrei1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFontFrei1.Location = New System.Drawing.Point(386, 468)
        Me.ButtonFontFrei1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFontFrei1.Name = "ButtonFontFrei1"
        Me.ButtonFontFrei1.Size = New System.Drawing.Size(28, 31)
        Me.ButtonFontFrei1.TabIndex = 69
        Me.ButtonFontFrei1.UseVisualStyleBackColor = True
        '
        'CheckBoxGedreht
        '
        Me.CheckBoxGedreht.AutoSize = True
        Me.CheckBoxGedreht.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxGedreht.Checked = My.MySettings.Default.Gedreht
        Me.CheckBoxGedreht.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Gedreht", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxGedreht.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxGedreht.Location = New System.Drawing.Point(304, 372)
        Me.CheckBoxGedreht.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBoxGedreht.Name = "CheckBoxGedreht"
        Me.CheckBoxGedreht.Size = New System.Drawing.Size(94, 24)
        Me.CheckBoxGedreht.TabIndex = 40
        Me.CheckBoxGedreht.Text = "Gedreht"
        Me.CheckBoxGedreht.UseVisualStyleBackColor = False
        '
        'TextBoxFreierText3
        '
        Me.TextBoxFreierText3.BackColor = System.Drawing.Color.White
        Me.TextBoxFreierText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFreierText3.Location = New System.Drawing.Point(18, 548)
        Me.TextBoxFreierText3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxFreierText3.Name = "TextBoxFreierText3"
        Me.TextBoxFreierText3.Size = New System.Drawing.Size(358, 26)
        Me.TextBoxFreierText3.TabIndex = 68
        '
        'LabelAusrichtung
        '
        Me.LabelAusrichtung.AutoSize = True
        Me.LabelAusrichtung.BackColor = System.Drawing.Color.Transparent
        Me.LabelAusrichtung.ForeColor = System.Drawing.Color.Black
        Me.LabelAusrichtung.Location = New System.Drawing.Point(14, 357)
        Me.LabelAusrichtung.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAusrichtung.Name = "LabelAusrichtung"
        Me.LabelAusrichtung.Size = New System.Drawing.Size(94, 20)
        Me.LabelAusrichtung.TabIndex = 38
        Me.LabelAusrichtung.Text = "Ausrichtung"
        '
        'TextBoxFreierText2
        '
        Me.TextBoxFreierText2.BackColor = System.Drawing.Color.White
        Me.TextBoxFreierText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFreierText2.Location = New System.Drawing.Point(18, 508)
        Me.TextBoxFreierText2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxFreierText2.Name = "TextBoxFreierText2"
        Me.TextBoxFreierText2.Size = New System.Drawing.Size(358, 26)
        Me.TextBoxFreierText2.TabIndex = 67
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(129, 357)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(61, 62)
        Me.PictureBox2.TabIndex = 37
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(15, 440)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(191, 20)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "Frei verschiebbarer Text"
        '
        'TextBoxFreierText1
        '
        Me.TextBoxFreierText1.BackColor = System.Drawing.Color.White
        Me.TextBoxFreierText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFreierText1.Location = New System.Drawing.Point(18, 468)
        Me.TextBoxFreierText1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxFreierText1.Name = "TextBoxFreierText1"
        Me.TextBoxFreierText1.Size = New System.Drawing.Size(358, 26)
        Me.TextBoxFreierText1.TabIndex = 65
        '
        'ButtonFontKlein
        '
        Me.ButtonFontKlein.BackgroundImage = CType(resources.GetObject("ButtonFontKlein.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFontKlein.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFontKlein.Location = New System.Drawing.Point(386, 143)
        Me.ButtonFontKlein.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFontKlein.Name = "ButtonFontKlein"
        Me.ButtonFontKlein.Size = New System.Drawing.Size(28, 31)
        Me.ButtonFontKlein.TabIndex = 64
        Me.ButtonFontKlein.UseVisualStyleBackColor = True
        '
        'ButtonFontGroß
        '
        Me.ButtonFontGroß.BackgroundImage = CType(resources.GetObject("ButtonFontGroß.BackgroundImage"), System.Drawing.Image)
        Me.ButtonFontGroß.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFontGroß.Location = New System.Drawing.Point(387, 91)
        Me.ButtonFontGroß.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonFontGroß.Name = "ButtonFontGroß"
        Me.ButtonFontGroß.Size = New System.Drawing.Size(28, 31)
        Me.ButtonFontGroß.TabIndex = 63
        Me.ButtonFontGroß.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 152)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Beschreibung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Titel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(257, 25)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 20)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "Nummer"
        '
        'Register
        '
        Me.Register.BackColor = System.Drawing.Color.Transparent
        Me.Register.Controls.Add(Me.LabelRegister)
        Me.Register.Controls.Add(Me.ButtonSchriftKleinRegister)
        Me.Register.Controls.Add(Me.ButtonSchriftGroßRegister)
        Me.Register.Controls.Add(Me.TextBoxRegisterBeschreibung)
        Me.Register.Controls.Add(Me.Label8)
        Me.Register.Controls.Add(Me.Label7)
        Me.Register.Controls.Add(Me.TextBoxRegisterText)
        Me.Register.Controls.Add(Me.TextBoxRegisterTitel)
        Me.Register.Controls.Add(Me.Label6)
        Me.Register.Controls.Add(Me.NumericUpDownRegisterNummer)
        Me.Register.Controls.Add(Me.Label5)
        Me.Register.Controls.Add(Me.Label4)
        Me.Register.Location = New System.Drawing.Point(4, 29)
        Me.Register.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Register.Name = "Register"
        Me.Register.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Register.Size = New System.Drawing.Size(445, 609)
        Me.Register.TabIndex = 1
        Me.Register.Text = "Register"
        '
        'LabelRegister
        '
        Me.LabelRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRegister.BackColor = System.Drawing.Color.Transparent
        Me.LabelRegister.ForeColor = System.Drawing.Color.Black
        Me.LabelRegister.Location = New System.Drawing.Point(14, 411)
        Me.LabelRegister.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRegister.Name = "LabelRegister"
        Me.LabelRegister.Size = New System.Drawing.Size(398, 157)
        Me.LabelRegister.TabIndex = 66
        Me.LabelRegister.Text = resources.GetString("LabelRegister.Text")
        Me.LabelRegister.Visible = False
        '
        'ButtonSchriftKleinRegister
        '
        Me.ButtonSchriftKleinRegister.BackgroundImage = CType(resources.GetObject("ButtonSchriftKleinRegister.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSchriftKleinRegister.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSchriftKleinRegister.Location = New System.Drawing.Point(382, 138)
        Me.ButtonSchriftKleinRegister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSchriftKleinRegister.Name = "ButtonSchriftKleinRegister"
        Me.ButtonSchriftKleinRegister.Size = New System.Drawing.Size(28, 31)
        Me.ButtonSchriftKleinRegister.TabIndex = 65
        Me.ButtonSchriftKleinRegister.UseVisualStyleBackColor = True
        '
        'ButtonSchriftGroßRegister
        '
        Me.ButtonSchriftGroßRegister.BackgroundImage = CType(resources.GetObject("ButtonSchriftGroßRegister.BackgroundImage"), System.Drawing.Image)
        Me.ButtonSchriftGroßRegister.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSchriftGroßRegister.Location = New System.Drawing.Point(382, 91)
        Me.ButtonSchriftGroßRegister.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSchriftGroßRegister.Name = "ButtonSchriftGroßRegister"
        Me.ButtonSchriftGroßRegister.Size = New System.Drawing.Size(28, 31)
        Me.ButtonSchriftGroßRegister.TabIndex = 64
        Me.ButtonSchriftGroßRegister.UseVisualStyleBackColor = True
        '
        'TextBoxRegisterBeschreibung
        '
        Me.TextBoxRegisterBeschreibung.AcceptsReturn = True
        Me.TextBoxRegisterBeschreibung.BackColor = System.Drawing.Color.White
        Me.TextBoxRegisterBeschreibung.Location = New System.Drawing.Point(14, 174)
        Me.TextBoxRegisterBeschreibung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxRegisterBeschreibung.Multiline = True
        Me.TextBoxRegisterBeschreibung.Name = "TextBoxRegisterBeschreibung"
        Me.TextBoxRegisterBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxRegisterBeschreibung.Size = New System.Drawing.Size(396, 82)
        Me.TextBoxRegisterBeschreibung.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(9, 149)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 20)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Beschreibung"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 263)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 20)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Registerreiter"
        '
        'TextBoxRegisterText
        '
        Me.TextBoxRegisterText.BackColor = System.Drawing.Color.White
        Me.TextBoxRegisterText.Location = New System.Drawing.Point(14, 288)
        Me.TextBoxRegisterText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxRegisterText.Multiline = True
        Me.TextBoxRegisterText.Name = "TextBoxRegisterText"
        Me.TextBoxRegisterText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxRegisterText.Size = New System.Drawing.Size(396, 61)
        Me.TextBoxRegisterText.TabIndex = 9
        '
        'TextBoxRegisterTitel
        '
        Me.TextBoxRegisterTitel.BackColor = System.Drawing.Color.White
        Me.TextBoxRegisterTitel.Location = New System.Drawing.Point(14, 91)
        Me.TextBoxRegisterTitel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBoxRegisterTitel.Name = "TextBoxRegisterTitel"
        Me.TextBoxRegisterTitel.Size = New System.Drawing.Size(356, 26)
        Me.TextBoxRegisterTitel.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(9, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Titel"
        '
        'NumericUpDownRegisterNummer
        '
        Me.NumericUpDownRegisterNummer.BackColor = System.Drawing.Color.White
        Me.NumericUpDownRegisterNummer.Location = New System.Drawing.Point(346, 22)
        Me.NumericUpDownRegisterNummer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.NumericUpDownRegisterNummer.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumericUpDownRegisterNummer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownRegisterNummer.Name = "NumericUpDownRegisterNummer"
        Me.NumericUpDownRegisterNummer.Size = New System.Drawing.Size(64, 26)
        Me.NumericUpDownRegisterNummer.TabIndex = 5
        Me.NumericUpDownRegisterNummer.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(268, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Nummer"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 22)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(226, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Ordnerinhalt und Register"
        '
        'Panelrechts
        '
        Me.Panelrechts.BackColor = System.Drawing.Color.Transparent
        Me.Panelrechts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panelrechts.Controls.Add(Me.ButtonMusterZurücksetzen)
        Me.Panelrechts.Controls.Add(Me.LabelHelligkeit)
        Me.Panelrechts.Controls.Add(Me.TrackBarHelligkeit)
        Me.Panelrechts.Controls.Add(Me.LabelFarbverschiebung)
        Me.Panelrechts.Controls.Add(Me.TrackBarFarbverschiebung)
        Me.Panelrechts.Controls.Add(Me.LabelTransparenz)
        Me.Panelrechts.Controls.Add(Me.TrackBarTransparenz)
        Me.Panelrechts.Controls.Add(Me.ToolStrip1)
        Me.Panelrechts.Controls.Add(Me.PanelTitelEinstellungen)
        Me.Panelrechts.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panelrechts.Location = New System.Drawing.Point(1292, 0)
        Me.Panelrechts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panelrechts.Name = "Panelrechts"
        Me.Panelrechts.Size = New System.Drawing.Size(218, 734)
        Me.Panelrechts.TabIndex = 43
        '
        'ButtonMusterZurücksetzen
        '
        Me.ButtonMusterZurücksetzen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterZurücksetzen.Image = CType(resources.GetObject("ButtonMusterZurücksetzen.Image"), System.Drawing.Image)
        Me.ButtonMusterZurücksetzen.Location = New System.Drawing.Point(153, 629)
        Me.ButtonMusterZurücksetzen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterZurücksetzen.Name = "ButtonMusterZurücksetzen"
        Me.ButtonMusterZurücksetzen.Size = New System.Drawing.Size(54, 57)
        Me.ButtonMusterZurücksetzen.TabIndex = 59
        Me.ButtonMusterZurücksetzen.UseVisualStyleBackColor = False
        '
        'LabelHelligkeit
        '
        Me.LabelHelligkeit.BackColor = System.Drawing.Color.Transparent
        Me.LabelHelligkeit.ForeColor = System.Drawing.Color.Black
        Me.LabelHelligkeit.Location = New System.Drawing.Point(18, 463)
        Me.LabelHelligkeit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelHelligkeit.Name = "LabelHelligkeit"
        Me.LabelHelligkeit.Size = New System.Drawing.Size(129, 31)
        Me.LabelHelligkeit.TabIndex = 54
        Me.LabelHelligkeit.Text = "Musterhelligkeit"
        Me.LabelHelligkeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBarHelligkeit
        '
        Me.TrackBarHelligkeit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrackBarHelligkeit.LargeChange = 10
        Me.TrackBarHelligkeit.Location = New System.Drawing.Point(9, 418)
        Me.TrackBarHelligkeit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TrackBarHelligkeit.Maximum = 19
        Me.TrackBarHelligkeit.Minimum = 1
        Me.TrackBarHelligkeit.Name = "TrackBarHelligkeit"
        Me.TrackBarHelligkeit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBarHelligkeit.RightToLeftLayout = True
        Me.TrackBarHelligkeit.Size = New System.Drawing.Size(189, 69)
        Me.TrackBarHelligkeit.SmallChange = 5
        Me.TrackBarHelligkeit.TabIndex = 53
        Me.TrackBarHelligkeit.TickFrequency = 3
        Me.TrackBarHelligkeit.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarHelligkeit.Value = 19
        '
        'LabelFarbverschiebung
        '
        Me.LabelFarbverschiebung.BackColor = System.Drawing.Color.Transparent
        Me.LabelFarbverschiebung.ForeColor = System.Drawing.Color.Black
        Me.LabelFarbverschiebung.Location = New System.Drawing.Point(18, 620)
        Me.LabelFarbverschiebung.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelFarbverschiebung.Name = "LabelFarbverschiebung"
        Me.LabelFarbverschiebung.Size = New System.Drawing.Size(189, 20)
        Me.LabelFarbverschiebung.TabIndex = 58
        Me.LabelFarbverschiebung.Text = "Musterfarbe"
        Me.LabelFarbverschiebung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBarFarbverschiebung
        '
        Me.TrackBarFarbverschiebung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrackBarFarbverschiebung.LargeChange = 10
        Me.TrackBarFarbverschiebung.Location = New System.Drawing.Point(9, 571)
        Me.TrackBarFarbverschiebung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TrackBarFarbverschiebung.Maximum = 251
        Me.TrackBarFarbverschiebung.Name = "TrackBarFarbverschiebung"
        Me.TrackBarFarbverschiebung.Size = New System.Drawing.Size(189, 69)
        Me.TrackBarFarbverschiebung.SmallChange = 5
        Me.TrackBarFarbverschiebung.TabIndex = 57
        Me.TrackBarFarbverschiebung.TickFrequency = 25
        Me.TrackBarFarbverschiebung.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarFarbverschiebung.Value = 1
        '
        'LabelTransparenz
        '
        Me.LabelTransparenz.BackColor = System.Drawing.Color.Transparent
        Me.LabelTransparenz.ForeColor = System.Drawing.Color.Black
        Me.LabelTransparenz.Location = New System.Drawing.Point(18, 542)
        Me.LabelTransparenz.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTransparenz.Name = "LabelTransparenz"
        Me.LabelTransparenz.Size = New System.Drawing.Size(189, 20)
        Me.LabelTransparenz.TabIndex = 56
        Me.LabelTransparenz.Text = "Mustertransparenz"
        Me.LabelTransparenz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBarTransparenz
        '
        Me.TrackBarTransparenz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrackBarTransparenz.LargeChange = 10
        Me.TrackBarTransparenz.Location = New System.Drawing.Point(9, 492)
        Me.TrackBarTransparenz.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TrackBarTransparenz.Maximum = 251
        Me.TrackBarTransparenz.Minimum = 1
        Me.TrackBarTransparenz.Name = "TrackBarTransparenz"
        Me.TrackBarTransparenz.Size = New System.Drawing.Size(189, 69)
        Me.TrackBarTransparenz.SmallChange = 5
        Me.TrackBarTransparenz.TabIndex = 55
        Me.TrackBarTransparenz.TickFrequency = 25
        Me.TrackBarTransparenz.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBarTransparenz.Value = 1
        '
        'ToolStrip1
        '
        'Mono zeichnet eine transparente ToolStrip schwarz, die Texte waeren unsichtbar.
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonKartengröße, Me.ToolStripSeparator6, Me.ToolStripButtonSchriftGross, Me.ToolStripButtonSchriftKlein, Me.ToolStripButtonHintergrund, Me.ToolStripButtonBild})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 37)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(3, 15, 2, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(218, 198)
        Me.ToolStrip1.TabIndex = 61
        Me.ToolStrip1.Text = "ToolStripRechts"
        '
        'ToolStripButtonKartengröße
        '
        Me.ToolStripButtonKartengröße.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonKartengröße.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonKartengröße.Image = CType(resources.GetObject("ToolStripButtonKartengröße.Image"), System.Drawing.Image)
        Me.ToolStripButtonKartengröße.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonKartengröße.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonKartengröße.Margin = New System.Windows.Forms.Padding(5, 1, 5, 5)
        Me.ToolStripButtonKartengröße.Name = "ToolStripButtonKartengröße"
        Me.ToolStripButtonKartengröße.Size = New System.Drawing.Size(202, 29)
        Me.ToolStripButtonKartengröße.Text = "  Größe"
        Me.ToolStripButtonKartengröße.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(212, 6)
        '
        'ToolStripButtonSchriftGross
        '
        Me.ToolStripButtonSchriftGross.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSchriftGross.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonSchriftGross.Image = CType(resources.GetObject("ToolStripButtonSchriftGross.Image"), System.Drawing.Image)
        Me.ToolStripButtonSchriftGross.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSchriftGross.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSchriftGross.Margin = New System.Windows.Forms.Padding(5, 1, 5, 5)
        Me.ToolStripButtonSchriftGross.Name = "ToolStripButtonSchriftGross"
        Me.ToolStripButtonSchriftGross.RightToLeftAutoMirrorImage = True
        Me.ToolStripButtonSchriftGross.Size = New System.Drawing.Size(202, 29)
        Me.ToolStripButtonSchriftGross.Text = "  Große Schrift"
        Me.ToolStripButtonSchriftGross.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButtonSchriftKlein
        '
        Me.ToolStripButtonSchriftKlein.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonSchriftKlein.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonSchriftKlein.Image = CType(resources.GetObject("ToolStripButtonSchriftKlein.Image"), System.Drawing.Image)
        Me.ToolStripButtonSchriftKlein.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonSchriftKlein.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSchriftKlein.Margin = New System.Windows.Forms.Padding(5, 1, 5, 5)
        Me.ToolStripButtonSchriftKlein.Name = "ToolStripButtonSchriftKlein"
        Me.ToolStripButtonSchriftKlein.Size = New System.Drawing.Size(202, 29)
        Me.ToolStripButtonSchriftKlein.Text = "  Kleine Schrift"
        Me.ToolStripButtonSchriftKlein.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButtonHintergrund
        '
        Me.ToolStripButtonHintergrund.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonHintergrund.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonHintergrund.Image = CType(resources.GetObject("ToolStripButtonHintergrund.Image"), System.Drawing.Image)
        Me.ToolStripButtonHintergrund.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonHintergrund.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHintergrund.Margin = New System.Windows.Forms.Padding(5, 1, 5, 5)
        Me.ToolStripButtonHintergrund.Name = "ToolStripButtonHintergrund"
        Me.ToolStripButtonHintergrund.Size = New System.Drawing.Size(202, 29)
        Me.ToolStripButtonHintergrund.Text = "  Hintergrund"
        Me.ToolStripButtonHintergrund.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButtonBild
        '
        Me.ToolStripButtonBild.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonBild.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButtonBild.Image = CType(resources.GetObject("ToolStripButtonBild.Image"), System.Drawing.Image)
        Me.ToolStripButtonBild.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButtonBild.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBild.Margin = New System.Windows.Forms.Padding(5, 1, 5, 5)
        Me.ToolStripButtonBild.Name = "ToolStripButtonBild"
        Me.ToolStripButtonBild.Size = New System.Drawing.Size(202, 29)
        Me.ToolStripButtonBild.Text = "  Bild"
        Me.ToolStripButtonBild.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTitelEinstellungen
        '
        Me.PanelTitelEinstellungen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelTitelEinstellungen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTitelEinstellungen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitelEinstellungen.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitelEinstellungen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelTitelEinstellungen.Name = "PanelTitelEinstellungen"
        Me.PanelTitelEinstellungen.Size = New System.Drawing.Size(218, 37)
        Me.PanelTitelEinstellungen.TabIndex = 60
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "")
        '
        'PanelUnten
        '
        Me.PanelUnten.BackColor = System.Drawing.Color.Transparent
        Me.PanelUnten.Controls.Add(Me.ButtonBestellen)
        Me.PanelUnten.Controls.Add(Me.ButtonLernvideo)
        Me.PanelUnten.Controls.Add(Me.ButtonLaden)
        Me.PanelUnten.Controls.Add(Me.ButtonSpeichernBrief)
        Me.PanelUnten.Controls.Add(Me.ButtonUpdate)
        Me.PanelUnten.Controls.Add(Me.ButtonVorschau)
        Me.PanelUnten.Controls.Add(Me.ButtonDrucken)
        Me.PanelUnten.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelUnten.Location = New System.Drawing.Point(0, 1045)
        Me.PanelUnten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelUnten.Name = "PanelUnten"
        Me.PanelUnten.Size = New System.Drawing.Size(1512, 126)
        Me.PanelUnten.TabIndex = 2
        '
        'ButtonBestellen
        '
        Me.ButtonBestellen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBestellen.Image = CType(resources.GetObject("ButtonBestellen.Image"), System.Drawing.Image)
        Me.ButtonBestellen.Location = New System.Drawing.Point(732, 20)
        Me.ButtonBestellen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonBestellen.Name = "ButtonBestellen"
        Me.ButtonBestellen.Size = New System.Drawing.Size(351, 91)
        Me.ButtonBestellen.TabIndex = 2
        Me.ButtonBestellen.Text = " Bestellen und Freischalten"
        Me.ButtonBestellen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonBestellen.UseVisualStyleBackColor = True
        '
        'ButtonLernvideo
        '
        Me.ButtonLernvideo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonLernvideo.Image = CType(resources.GetObject("ButtonLernvideo.Image"), System.Drawing.Image)
        Me.ButtonLernvideo.Location = New System.Drawing.Point(434, 18)
        Me.ButtonLernvideo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonLernvideo.Name = "ButtonLernvideo"
        Me.ButtonLernvideo.Size = New System.Drawing.Size(200, 91)
        Me.ButtonLernvideo.TabIndex = 60
        Me.ButtonLernvideo.Text = "  Lernvideo"
        Me.ButtonLernvideo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonLernvideo.UseVisualStyleBackColor = False
        '
        'ButtonLaden
        '
        Me.ButtonLaden.Image = CType(resources.GetObject("ButtonLaden.Image"), System.Drawing.Image)
        Me.ButtonLaden.Location = New System.Drawing.Point(16, 18)
        Me.ButtonLaden.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonLaden.Name = "ButtonLaden"
        Me.ButtonLaden.Size = New System.Drawing.Size(200, 91)
        Me.ButtonLaden.TabIndex = 58
        Me.ButtonLaden.Text = " Laden"
        Me.ButtonLaden.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonLaden.UseVisualStyleBackColor = True
        '
        'ButtonSpeichernBrief
        '
        Me.ButtonSpeichernBrief.Image = CType(resources.GetObject("ButtonSpeichernBrief.Image"), System.Drawing.Image)
        Me.ButtonSpeichernBrief.Location = New System.Drawing.Point(225, 18)
        Me.ButtonSpeichernBrief.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSpeichernBrief.Name = "ButtonSpeichernBrief"
        Me.ButtonSpeichernBrief.Size = New System.Drawing.Size(200, 91)
        Me.ButtonSpeichernBrief.TabIndex = 57
        Me.ButtonSpeichernBrief.Text = " Speichern"
        Me.ButtonSpeichernBrief.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonSpeichernBrief.UseVisualStyleBackColor = True
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.BackColor = System.Drawing.Color.Transparent
        Me.ButtonUpdate.Image = CType(resources.GetObject("ButtonUpdate.Image"), System.Drawing.Image)
        Me.ButtonUpdate.Location = New System.Drawing.Point(642, 18)
        Me.ButtonUpdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(200, 91)
        Me.ButtonUpdate.TabIndex = 59
        Me.ButtonUpdate.Text = " Aktuallisieren"
        Me.ButtonUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonUpdate.UseVisualStyleBackColor = False
        Me.ButtonUpdate.Visible = False
        '
        'ButtonVorschau
        '
        Me.ButtonVorschau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVorschau.Image = CType(resources.GetObject("ButtonVorschau.Image"), System.Drawing.Image)
        Me.ButtonVorschau.Location = New System.Drawing.Point(1092, 20)
        Me.ButtonVorschau.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonVorschau.Name = "ButtonVorschau"
        Me.ButtonVorschau.Size = New System.Drawing.Size(200, 91)
        Me.ButtonVorschau.TabIndex = 1
        Me.ButtonVorschau.Text = " Vorschau"
        Me.ButtonVorschau.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonVorschau.UseVisualStyleBackColor = True
        '
        'ButtonDrucken
        '
        Me.ButtonDrucken.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDrucken.Image = CType(resources.GetObject("ButtonDrucken.Image"), System.Drawing.Image)
        Me.ButtonDrucken.Location = New System.Drawing.Point(1300, 18)
        Me.ButtonDrucken.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonDrucken.Name = "ButtonDrucken"
        Me.ButtonDrucken.Size = New System.Drawing.Size(200, 91)
        Me.ButtonDrucken.TabIndex = 0
        Me.ButtonDrucken.Text = " Drucken"
        Me.ButtonDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonDrucken.UseVisualStyleBackColor = True
        '
        'PanelMusterSchnitt
        '
        Me.PanelMusterSchnitt.BackColor = System.Drawing.Color.Transparent
        Me.PanelMusterSchnitt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonDesignStart)
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonMusterLöschen)
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonSchnittVor)
        Me.PanelMusterSchnitt.Controls.Add(Me.ButtonSchnittZurück)
        Me.PanelMusterSchnitt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMusterSchnitt.Location = New System.Drawing.Point(0, 908)
        Me.PanelMusterSchnitt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelMusterSchnitt.Name = "PanelMusterSchnitt"
        Me.PanelMusterSchnitt.Size = New System.Drawing.Size(1512, 137)
        Me.PanelMusterSchnitt.TabIndex = 3
        '
        'ButtonDesignStart
        '
        Me.ButtonDesignStart.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDesignStart.Image = CType(resources.GetObject("ButtonDesignStart.Image"), System.Drawing.Image)
        Me.ButtonDesignStart.Location = New System.Drawing.Point(15, 31)
        Me.ButtonDesignStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonDesignStart.Name = "ButtonDesignStart"
        Me.ButtonDesignStart.Size = New System.Drawing.Size(81, 77)
        Me.ButtonDesignStart.TabIndex = 8
        Me.ButtonDesignStart.UseVisualStyleBackColor = False
        '
        'ButtonMusterLöschen
        '
        Me.ButtonMusterLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonMusterLöschen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterLöschen.Image = CType(resources.GetObject("ButtonMusterLöschen.Image"), System.Drawing.Image)
        Me.ButtonMusterLöschen.Location = New System.Drawing.Point(1419, 31)
        Me.ButtonMusterLöschen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterLöschen.Name = "ButtonMusterLöschen"
        Me.ButtonMusterLöschen.Size = New System.Drawing.Size(81, 77)
        Me.ButtonMusterLöschen.TabIndex = 7
        Me.ButtonMusterLöschen.UseVisualStyleBackColor = False
        '
        'ButtonSchnittVor
        '
        Me.ButtonSchnittVor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSchnittVor.Image = CType(resources.GetObject("ButtonSchnittVor.Image"), System.Drawing.Image)
        Me.ButtonSchnittVor.Location = New System.Drawing.Point(1331, 31)
        Me.ButtonSchnittVor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSchnittVor.Name = "ButtonSchnittVor"
        Me.ButtonSchnittVor.Size = New System.Drawing.Size(75, 77)
        Me.ButtonSchnittVor.TabIndex = 3
        Me.ButtonSchnittVor.UseVisualStyleBackColor = True
        '
        'ButtonSchnittZurück
        '
        Me.ButtonSchnittZurück.Image = CType(resources.GetObject("ButtonSchnittZurück.Image"), System.Drawing.Image)
        Me.ButtonSchnittZurück.Location = New System.Drawing.Point(105, 31)
        Me.ButtonSchnittZurück.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonSchnittZurück.Name = "ButtonSchnittZurück"
        Me.ButtonSchnittZurück.Size = New System.Drawing.Size(84, 77)
        Me.ButtonSchnittZurück.TabIndex = 2
        Me.ButtonSchnittZurück.UseVisualStyleBackColor = True
        '
        'PanelMusterBild
        '
        Me.PanelMusterBild.BackColor = System.Drawing.Color.Transparent
        Me.PanelMusterBild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterBildStart)
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterFarbe)
        Me.PanelMusterBild.Controls.Add(Me.LinkLabelMusterladen)
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterZurück)
        Me.PanelMusterBild.Controls.Add(Me.ButtonMusterVor)
        Me.PanelMusterBild.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMusterBild.Location = New System.Drawing.Point(0, 771)
        Me.PanelMusterBild.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PanelMusterBild.Name = "PanelMusterBild"
        Me.PanelMusterBild.Size = New System.Drawing.Size(1512, 137)
        Me.PanelMusterBild.TabIndex = 4
        '
        'ButtonMusterBildStart
        '
        Me.ButtonMusterBildStart.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterBildStart.Image = CType(resources.GetObject("ButtonMusterBildStart.Image"), System.Drawing.Image)
        Me.ButtonMusterBildStart.Location = New System.Drawing.Point(15, 28)
        Me.ButtonMusterBildStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterBildStart.Name = "ButtonMusterBildStart"
        Me.ButtonMusterBildStart.Size = New System.Drawing.Size(81, 77)
        Me.ButtonMusterBildStart.TabIndex = 7
        Me.ButtonMusterBildStart.UseVisualStyleBackColor = False
        '
        'ButtonMusterFarbe
        '
        Me.ButtonMusterFarbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonMusterFarbe.BackColor = System.Drawing.Color.Transparent
        Me.ButtonMusterFarbe.Image = CType(resources.GetObject("ButtonMusterFarbe.Image"), System.Drawing.Image)
        Me.ButtonMusterFarbe.Location = New System.Drawing.Point(1419, 28)
        Me.ButtonMusterFarbe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterFarbe.Name = "ButtonMusterFarbe"
        Me.ButtonMusterFarbe.Size = New System.Drawing.Size(81, 77)
        Me.ButtonMusterFarbe.TabIndex = 6
        Me.ButtonMusterFarbe.UseVisualStyleBackColor = False
        '
        'LinkLabelMusterladen
        '
        Me.LinkLabelMusterladen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelMusterladen.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelMusterladen.Location = New System.Drawing.Point(929, 109)
        Me.LinkLabelMusterladen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabelMusterladen.Name = "LinkLabelMusterladen"
        Me.LinkLabelMusterladen.Size = New System.Drawing.Size(564, 23)
        Me.LinkLabelMusterladen.TabIndex = 2
        Me.LinkLabelMusterladen.TabStop = True
        Me.LinkLabelMusterladen.Text = "Kostenlos mehr Bildmuster (auch Naturmuster) downloaden"
        Me.LinkLabelMusterladen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonMusterZurück
        '
        Me.ButtonMusterZurück.Image = CType(resources.GetObject("ButtonMusterZurück.Image"), System.Drawing.Image)
        Me.ButtonMusterZurück.Location = New System.Drawing.Point(105, 28)
        Me.ButtonMusterZurück.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterZurück.Name = "ButtonMusterZurück"
        Me.ButtonMusterZurück.Size = New System.Drawing.Size(84, 77)
        Me.ButtonMusterZurück.TabIndex = 1
        Me.ButtonMusterZurück.UseVisualStyleBackColor = True
        '
        'ButtonMusterVor
        '
        Me.ButtonMusterVor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonMusterVor.Image = CType(resources.GetObject("ButtonMusterVor.Image"), System.Drawing.Image)
        Me.ButtonMusterVor.Location = New System.Drawing.Point(1329, 28)
        Me.ButtonMusterVor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonMusterVor.Name = "ButtonMusterVor"
        Me.ButtonMusterVor.Size = New System.Drawing.Size(81, 77)
        Me.ButtonMusterVor.TabIndex = 0
        Me.ButtonMusterVor.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        Me.FontDialog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.FontDialog1.FontMustExist = True
        Me.FontDialog1.ShowApply = True
        '
        'TimerMuster
        '
        Me.TimerMuster.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "*.jpg"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Jpeg (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp|Tiff (*.tif)|*.tif"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "hilfe.chm"
        '
        'TimerRefresh
        '
        Me.TimerRefresh.Interval = 600
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1512, 1171)
        Me.Controls.Add(Me.PanelVisitenkarte)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PanelMusterBild)
        Me.Controls.Add(Me.PanelMusterSchnitt)
        Me.Controls.Add(Me.PanelUnten)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(1188, 844)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SYDENOR-Ordnerlabel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelVisitenkarte.ResumeLayout(False)
        Me.Panelmitte.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLinks.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Label.ResumeLayout(False)
        Me.Label.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Register.ResumeLayout(False)
        Me.Register.PerformLayout()
        CType(Me.NumericUpDownRegisterNummer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelrechts.ResumeLayout(False)
        Me.Panelrechts.PerformLayout()
        CType(Me.TrackBarHelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarFarbverschiebung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarTransparenz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PanelUnten.ResumeLayout(False)
        Me.PanelMusterSchnitt.ResumeLayout(False)
        Me.PanelMusterBild.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PanelVisitenkarte As System.Windows.Forms.Panel
    Friend WithEvents PanelUnten As System.Windows.Forms.Panel
    Friend WithEvents PanelMusterSchnitt As System.Windows.Forms.Panel
    Friend WithEvents ButtonDrucken As System.Windows.Forms.Button
    Friend WithEvents PanelMusterBild As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonBestellen As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ButtonVorschau As System.Windows.Forms.Button
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ButtonMusterZurück As System.Windows.Forms.Button
    Friend WithEvents TimerMuster As System.Windows.Forms.Timer
    Friend WithEvents ButtonSchnittVor As System.Windows.Forms.Button
    Friend WithEvents ButtonSchnittZurück As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HomepageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUpdatesSuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label As System.Windows.Forms.TabPage
    Friend WithEvents Register As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRegisterTitel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRegisterNummer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRegisterBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRegisterText As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAusrichtung As System.Windows.Forms.Label
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabelMusterladen As System.Windows.Forms.LinkLabel
    Friend WithEvents SupportanfrageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxGedreht As System.Windows.Forms.CheckBox
    Friend WithEvents Panelrechts As System.Windows.Forms.Panel
    Friend WithEvents Panelmitte As System.Windows.Forms.Panel
    Friend WithEvents PanelLinks As System.Windows.Forms.Panel
    Friend WithEvents ButtonMusterLöschen As System.Windows.Forms.Button
    Friend WithEvents ButtonMusterFarbe As System.Windows.Forms.Button
    Friend WithEvents ButtonMusterVor As System.Windows.Forms.Button
    Friend WithEvents ButtonDesignStart As System.Windows.Forms.Button
    Friend WithEvents ButtonMusterBildStart As System.Windows.Forms.Button
    Friend WithEvents ButtonMusterZurücksetzen As System.Windows.Forms.Button
    Friend WithEvents LabelHelligkeit As System.Windows.Forms.Label
    Friend WithEvents TrackBarHelligkeit As System.Windows.Forms.TrackBar
    Friend WithEvents LabelFarbverschiebung As System.Windows.Forms.Label
    Friend WithEvents TrackBarFarbverschiebung As System.Windows.Forms.TrackBar
    Friend WithEvents LabelTransparenz As System.Windows.Forms.Label
    Friend WithEvents TrackBarTransparenz As System.Windows.Forms.TrackBar
    Friend WithEvents ButtonLaden As System.Windows.Forms.Button
    Friend WithEvents ButtonSpeichernBrief As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents PanelTitelEinstellungen As System.Windows.Forms.Panel
    Friend WithEvents PanelTitelAbsender As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonKartengröße As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonSchriftGross As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSchriftKlein As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHintergrund As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBild As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonFontGroß As System.Windows.Forms.Button
    Friend WithEvents ButtonFontKlein As System.Windows.Forms.Button
    Friend WithEvents BestellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FreischaltenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonSchriftGroßRegister As System.Windows.Forms.Button
    Friend WithEvents ButtonSchriftKleinRegister As System.Windows.Forms.Button
    Friend WithEvents ButtonFontFrei3 As System.Windows.Forms.Button
    Friend WithEvents ButtonFontFrei2 As System.Windows.Forms.Button
    Friend WithEvents ButtonFontFrei1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxFreierText3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFreierText2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFreierText1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRegister As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxLabelTitel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLabelBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLernvideo As System.Windows.Forms.Button
    Friend WithEvents LernvideoAnsehenToolStripMenuItem As ToolStripMenuItem

End Class
