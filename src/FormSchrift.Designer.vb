<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSchrift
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
        Me.ButtonSchriftart = New System.Windows.Forms.Button()
        Me.LabelSchriftart = New System.Windows.Forms.Label()
        Me.LabelFarbe = New System.Windows.Forms.Label()
        Me.PictureBoxFarbe = New System.Windows.Forms.PictureBox()
        Me.CheckBoxFarbverlauf = New System.Windows.Forms.CheckBox()
        Me.LabelFarbverlauf = New System.Windows.Forms.Label()
        Me.PictureBoxFarbverlauf = New System.Windows.Forms.PictureBox()
        Me.ComboBoxFarbverlauf = New System.Windows.Forms.ComboBox()
        Me.CheckBoxSchatten = New System.Windows.Forms.CheckBox()
        Me.LabelSchatten = New System.Windows.Forms.Label()
        Me.PictureBoxSchatten = New System.Windows.Forms.PictureBox()
        Me.ComboBoxSchatten = New System.Windows.Forms.ComboBox()
        Me.LabelSchattenAbstand = New System.Windows.Forms.Label()
        Me.NumericUpDownSchatten = New System.Windows.Forms.NumericUpDown()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSchatten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSchatten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSchriftart
        '
        Me.ButtonSchriftart.Location = New System.Drawing.Point(12, 12)
        Me.ButtonSchriftart.Name = "ButtonSchriftart"
        Me.ButtonSchriftart.Size = New System.Drawing.Size(110, 23)
        Me.ButtonSchriftart.TabIndex = 0
        Me.ButtonSchriftart.Text = "Schriftart..."
        Me.ButtonSchriftart.UseVisualStyleBackColor = True
        '
        'LabelSchriftart
        '
        Me.LabelSchriftart.AutoEllipsis = True
        Me.LabelSchriftart.Location = New System.Drawing.Point(128, 17)
        Me.LabelSchriftart.Name = "LabelSchriftart"
        Me.LabelSchriftart.Size = New System.Drawing.Size(192, 13)
        Me.LabelSchriftart.TabIndex = 1
        '
        'LabelFarbe
        '
        Me.LabelFarbe.AutoSize = True
        Me.LabelFarbe.Location = New System.Drawing.Point(12, 53)
        Me.LabelFarbe.Name = "LabelFarbe"
        Me.LabelFarbe.Size = New System.Drawing.Size(65, 13)
        Me.LabelFarbe.TabIndex = 2
        Me.LabelFarbe.Text = "Schriftfarbe"
        '
        'PictureBoxFarbe
        '
        Me.PictureBoxFarbe.BackColor = System.Drawing.Color.Black
        Me.PictureBoxFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbe.Location = New System.Drawing.Point(128, 50)
        Me.PictureBoxFarbe.Name = "PictureBoxFarbe"
        Me.PictureBoxFarbe.Size = New System.Drawing.Size(40, 20)
        Me.PictureBoxFarbe.TabIndex = 3
        Me.PictureBoxFarbe.TabStop = False
        '
        'CheckBoxFarbverlauf
        '
        Me.CheckBoxFarbverlauf.AutoSize = True
        Me.CheckBoxFarbverlauf.Location = New System.Drawing.Point(12, 84)
        Me.CheckBoxFarbverlauf.Name = "CheckBoxFarbverlauf"
        Me.CheckBoxFarbverlauf.Size = New System.Drawing.Size(80, 17)
        Me.CheckBoxFarbverlauf.TabIndex = 4
        Me.CheckBoxFarbverlauf.Text = "Farbverlauf"
        Me.CheckBoxFarbverlauf.UseVisualStyleBackColor = True
        '
        'LabelFarbverlauf
        '
        Me.LabelFarbverlauf.AutoSize = True
        Me.LabelFarbverlauf.Location = New System.Drawing.Point(28, 111)
        Me.LabelFarbverlauf.Name = "LabelFarbverlauf"
        Me.LabelFarbverlauf.Size = New System.Drawing.Size(80, 13)
        Me.LabelFarbverlauf.TabIndex = 5
        Me.LabelFarbverlauf.Text = "Farbverlauf bis"
        '
        'PictureBoxFarbverlauf
        '
        Me.PictureBoxFarbverlauf.BackColor = System.Drawing.Color.White
        Me.PictureBoxFarbverlauf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbverlauf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxFarbverlauf.Location = New System.Drawing.Point(128, 108)
        Me.PictureBoxFarbverlauf.Name = "PictureBoxFarbverlauf"
        Me.PictureBoxFarbverlauf.Size = New System.Drawing.Size(40, 20)
        Me.PictureBoxFarbverlauf.TabIndex = 6
        Me.PictureBoxFarbverlauf.TabStop = False
        '
        'ComboBoxFarbverlauf
        '
        Me.ComboBoxFarbverlauf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFarbverlauf.FormattingEnabled = True
        Me.ComboBoxFarbverlauf.Items.AddRange(New Object() {"Horizontal", "Vertikal", "Diagonal vorwärts", "Diagonal rückwärts"})
        Me.ComboBoxFarbverlauf.Location = New System.Drawing.Point(180, 107)
        Me.ComboBoxFarbverlauf.Name = "ComboBoxFarbverlauf"
        Me.ComboBoxFarbverlauf.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxFarbverlauf.TabIndex = 7
        '
        'CheckBoxSchatten
        '
        Me.CheckBoxSchatten.AutoSize = True
        Me.CheckBoxSchatten.Location = New System.Drawing.Point(12, 144)
        Me.CheckBoxSchatten.Name = "CheckBoxSchatten"
        Me.CheckBoxSchatten.Size = New System.Drawing.Size(68, 17)
        Me.CheckBoxSchatten.TabIndex = 8
        Me.CheckBoxSchatten.Text = "Schatten"
        Me.CheckBoxSchatten.UseVisualStyleBackColor = True
        '
        'LabelSchatten
        '
        Me.LabelSchatten.AutoSize = True
        Me.LabelSchatten.Location = New System.Drawing.Point(28, 171)
        Me.LabelSchatten.Name = "LabelSchatten"
        Me.LabelSchatten.Size = New System.Drawing.Size(74, 13)
        Me.LabelSchatten.TabIndex = 9
        Me.LabelSchatten.Text = "Schattenfarbe"
        '
        'PictureBoxSchatten
        '
        Me.PictureBoxSchatten.BackColor = System.Drawing.Color.Gray
        Me.PictureBoxSchatten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSchatten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxSchatten.Location = New System.Drawing.Point(128, 168)
        Me.PictureBoxSchatten.Name = "PictureBoxSchatten"
        Me.PictureBoxSchatten.Size = New System.Drawing.Size(40, 20)
        Me.PictureBoxSchatten.TabIndex = 10
        Me.PictureBoxSchatten.TabStop = False
        '
        'ComboBoxSchatten
        '
        Me.ComboBoxSchatten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSchatten.FormattingEnabled = True
        Me.ComboBoxSchatten.Items.AddRange(New Object() {"oben links", "oben", "oben rechts", "rechts", "unten rechts", "unten", "unten links", "links"})
        Me.ComboBoxSchatten.Location = New System.Drawing.Point(180, 167)
        Me.ComboBoxSchatten.Name = "ComboBoxSchatten"
        Me.ComboBoxSchatten.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxSchatten.TabIndex = 11
        '
        'LabelSchattenAbstand
        '
        Me.LabelSchattenAbstand.AutoSize = True
        Me.LabelSchattenAbstand.Location = New System.Drawing.Point(28, 201)
        Me.LabelSchattenAbstand.Name = "LabelSchattenAbstand"
        Me.LabelSchattenAbstand.Size = New System.Drawing.Size(71, 13)
        Me.LabelSchattenAbstand.TabIndex = 12
        Me.LabelSchattenAbstand.Text = "Abstand (mm)"
        '
        'NumericUpDownSchatten
        '
        Me.NumericUpDownSchatten.DecimalPlaces = 2
        Me.NumericUpDownSchatten.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownSchatten.Location = New System.Drawing.Point(128, 198)
        Me.NumericUpDownSchatten.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownSchatten.Name = "NumericUpDownSchatten"
        Me.NumericUpDownSchatten.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDownSchatten.TabIndex = 13
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(245, 237)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 14
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(164, 237)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAbbrechen.TabIndex = 15
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'FormSchrift
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(332, 272)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.NumericUpDownSchatten)
        Me.Controls.Add(Me.LabelSchattenAbstand)
        Me.Controls.Add(Me.ComboBoxSchatten)
        Me.Controls.Add(Me.PictureBoxSchatten)
        Me.Controls.Add(Me.LabelSchatten)
        Me.Controls.Add(Me.CheckBoxSchatten)
        Me.Controls.Add(Me.ComboBoxFarbverlauf)
        Me.Controls.Add(Me.PictureBoxFarbverlauf)
        Me.Controls.Add(Me.LabelFarbverlauf)
        Me.Controls.Add(Me.CheckBoxFarbverlauf)
        Me.Controls.Add(Me.PictureBoxFarbe)
        Me.Controls.Add(Me.LabelFarbe)
        Me.Controls.Add(Me.LabelSchriftart)
        Me.Controls.Add(Me.ButtonSchriftart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSchrift"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schrift"
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSchatten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSchatten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSchriftart As System.Windows.Forms.Button
    Friend WithEvents LabelSchriftart As System.Windows.Forms.Label
    Friend WithEvents LabelFarbe As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxFarbverlauf As System.Windows.Forms.CheckBox
    Friend WithEvents LabelFarbverlauf As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFarbverlauf As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxFarbverlauf As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSchatten As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSchatten As System.Windows.Forms.Label
    Friend WithEvents PictureBoxSchatten As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxSchatten As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSchattenAbstand As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSchatten As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
