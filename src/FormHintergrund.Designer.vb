<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHintergrund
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
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.LabelFarbe = New System.Windows.Forms.Label()
        Me.PictureBoxFarbe = New System.Windows.Forms.PictureBox()
        Me.LabelFarbverlauf = New System.Windows.Forms.Label()
        Me.PictureBoxFarbverlauf = New System.Windows.Forms.PictureBox()
        Me.ComboBoxRichtung = New System.Windows.Forms.ComboBox()
        Me.ButtonBild = New System.Windows.Forms.Button()
        Me.LabelDatei = New System.Windows.Forms.Label()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAbbrechen = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton0.TabIndex = 0
        Me.RadioButton0.TabStop = True
        Me.RadioButton0.Text = "Kein Hintergrund"
        Me.RadioButton0.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(12, 35)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "Einfarbig"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(12, 58)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(84, 17)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.Text = "Farbverlauf"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(12, 81)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.Text = "Bild"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'LabelFarbe
        '
        Me.LabelFarbe.AutoSize = True
        Me.LabelFarbe.Location = New System.Drawing.Point(160, 14)
        Me.LabelFarbe.Name = "LabelFarbe"
        Me.LabelFarbe.Size = New System.Drawing.Size(34, 13)
        Me.LabelFarbe.TabIndex = 4
        Me.LabelFarbe.Text = "Farbe"
        '
        'PictureBoxFarbe
        '
        Me.PictureBoxFarbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbe.Location = New System.Drawing.Point(260, 11)
        Me.PictureBoxFarbe.Name = "PictureBoxFarbe"
        Me.PictureBoxFarbe.Size = New System.Drawing.Size(50, 20)
        Me.PictureBoxFarbe.TabIndex = 5
        Me.PictureBoxFarbe.TabStop = False
        '
        'LabelFarbverlauf
        '
        Me.LabelFarbverlauf.AutoSize = True
        Me.LabelFarbverlauf.Location = New System.Drawing.Point(160, 40)
        Me.LabelFarbverlauf.Name = "LabelFarbverlauf"
        Me.LabelFarbverlauf.Size = New System.Drawing.Size(80, 13)
        Me.LabelFarbverlauf.TabIndex = 6
        Me.LabelFarbverlauf.Text = "Farbverlauf bis"
        '
        'PictureBoxFarbverlauf
        '
        Me.PictureBoxFarbverlauf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxFarbverlauf.Location = New System.Drawing.Point(260, 37)
        Me.PictureBoxFarbverlauf.Name = "PictureBoxFarbverlauf"
        Me.PictureBoxFarbverlauf.Size = New System.Drawing.Size(50, 20)
        Me.PictureBoxFarbverlauf.TabIndex = 7
        Me.PictureBoxFarbverlauf.TabStop = False
        '
        'ComboBoxRichtung
        '
        Me.ComboBoxRichtung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRichtung.FormattingEnabled = True
        Me.ComboBoxRichtung.Items.AddRange(New Object() {"Horizontal", "Vertikal", "Diagonal vorwärts", "Diagonal rückwärts"})
        Me.ComboBoxRichtung.Location = New System.Drawing.Point(160, 63)
        Me.ComboBoxRichtung.Name = "ComboBoxRichtung"
        Me.ComboBoxRichtung.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxRichtung.TabIndex = 8
        '
        'ButtonBild
        '
        Me.ButtonBild.Location = New System.Drawing.Point(160, 90)
        Me.ButtonBild.Name = "ButtonBild"
        Me.ButtonBild.Size = New System.Drawing.Size(150, 23)
        Me.ButtonBild.TabIndex = 9
        Me.ButtonBild.Text = "Bild wählen..."
        Me.ButtonBild.UseVisualStyleBackColor = True
        '
        'LabelDatei
        '
        Me.LabelDatei.AutoEllipsis = True
        Me.LabelDatei.Location = New System.Drawing.Point(160, 118)
        Me.LabelDatei.Name = "LabelDatei"
        Me.LabelDatei.Size = New System.Drawing.Size(150, 13)
        Me.LabelDatei.TabIndex = 10
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(154, 145)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 11
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(235, 145)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAbbrechen.TabIndex = 12
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Bilder|*.jpg;*.jpeg;*.bmp;*.png;*.gif|Alle Dateien|*.*"
        '
        'FormHintergrund
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(322, 180)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.LabelDatei)
        Me.Controls.Add(Me.ButtonBild)
        Me.Controls.Add(Me.ComboBoxRichtung)
        Me.Controls.Add(Me.PictureBoxFarbverlauf)
        Me.Controls.Add(Me.LabelFarbverlauf)
        Me.Controls.Add(Me.PictureBoxFarbe)
        Me.Controls.Add(Me.LabelFarbe)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormHintergrund"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hintergrund"
        CType(Me.PictureBoxFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxFarbverlauf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelFarbe As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFarbe As System.Windows.Forms.PictureBox
    Friend WithEvents LabelFarbverlauf As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFarbverlauf As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxRichtung As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonBild As System.Windows.Forms.Button
    Friend WithEvents LabelDatei As System.Windows.Forms.Label
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
