<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBild
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBild))
        Me.ButtonDurchsuchen = New System.Windows.Forms.Button()
        Me.PictureBoxVorschau = New System.Windows.Forms.PictureBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.NumericUpDownGröße = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonÜbernehmen = New System.Windows.Forms.Button()
        Me.ButtonLöschen = New System.Windows.Forms.Button()
        Me.CheckBoxTranparent = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonDurchsuchen
        '
        Me.ButtonDurchsuchen.Location = New System.Drawing.Point(12, 22)
        Me.ButtonDurchsuchen.Name = "ButtonDurchsuchen"
        Me.ButtonDurchsuchen.Size = New System.Drawing.Size(171, 23)
        Me.ButtonDurchsuchen.TabIndex = 0
        Me.ButtonDurchsuchen.Text = "Durchsuchen"
        Me.ButtonDurchsuchen.UseVisualStyleBackColor = True
        '
        'PictureBoxVorschau
        '
        Me.PictureBoxVorschau.BackColor = System.Drawing.Color.White
        Me.PictureBoxVorschau.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxVorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxVorschau.Location = New System.Drawing.Point(210, 22)
        Me.PictureBoxVorschau.Name = "PictureBoxVorschau"
        Me.PictureBoxVorschau.Size = New System.Drawing.Size(281, 182)
        Me.PictureBoxVorschau.TabIndex = 2
        Me.PictureBoxVorschau.TabStop = False
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(416, 221)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 3
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'NumericUpDownGröße
        '
        Me.NumericUpDownGröße.DecimalPlaces = 2
        Me.NumericUpDownGröße.Location = New System.Drawing.Point(68, 99)
        Me.NumericUpDownGröße.Maximum = New Decimal(New Integer() {297, 0, 0, 0})
        Me.NumericUpDownGröße.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownGröße.Name = "NumericUpDownGröße"
        Me.NumericUpDownGröße.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDownGröße.TabIndex = 6
        Me.NumericUpDownGröße.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownGröße.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(138, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "mm"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Breite"
        Me.Label2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "jpg"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Jpeg-File|*.jpg|Bitmat|*.bmp|Tiff-File|*.tif"
        '
        'ButtonÜbernehmen
        '
        Me.ButtonÜbernehmen.Location = New System.Drawing.Point(210, 221)
        Me.ButtonÜbernehmen.Name = "ButtonÜbernehmen"
        Me.ButtonÜbernehmen.Size = New System.Drawing.Size(200, 23)
        Me.ButtonÜbernehmen.TabIndex = 9
        Me.ButtonÜbernehmen.Text = "Übernehmen"
        Me.ButtonÜbernehmen.UseVisualStyleBackColor = True
        '
        'ButtonLöschen
        '
        Me.ButtonLöschen.Image = CType(resources.GetObject("ButtonLöschen.Image"), System.Drawing.Image)
        Me.ButtonLöschen.Location = New System.Drawing.Point(12, 223)
        Me.ButtonLöschen.Name = "ButtonLöschen"
        Me.ButtonLöschen.Size = New System.Drawing.Size(31, 21)
        Me.ButtonLöschen.TabIndex = 10
        Me.ButtonLöschen.UseVisualStyleBackColor = True
        '
        'CheckBoxTranparent
        '
        Me.CheckBoxTranparent.AutoSize = True
        Me.CheckBoxTranparent.Checked = My.MySettings.Default.Bildtransparent
        Me.CheckBoxTranparent.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "BildTransparent", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTranparent.Location = New System.Drawing.Point(12, 64)
        Me.CheckBoxTranparent.Name = "CheckBoxTranparent"
        Me.CheckBoxTranparent.Size = New System.Drawing.Size(83, 17)
        Me.CheckBoxTranparent.TabIndex = 4
        Me.CheckBoxTranparent.Text = "Transparent"
        Me.CheckBoxTranparent.UseVisualStyleBackColor = True
        Me.CheckBoxTranparent.Visible = False
        '
        'FormBild
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 259)
        Me.Controls.Add(Me.ButtonLöschen)
        Me.Controls.Add(Me.ButtonÜbernehmen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDownGröße)
        Me.Controls.Add(Me.CheckBoxTranparent)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.PictureBoxVorschau)
        Me.Controls.Add(Me.ButtonDurchsuchen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBild"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bild laden"
        CType(Me.PictureBoxVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownGröße, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonDurchsuchen As System.Windows.Forms.Button
    Friend WithEvents PictureBoxVorschau As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTranparent As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownGröße As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonÜbernehmen As System.Windows.Forms.Button
    Friend WithEvents ButtonLöschen As System.Windows.Forms.Button
End Class
