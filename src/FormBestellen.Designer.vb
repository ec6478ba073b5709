<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBestellen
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelBestellen = New System.Windows.Forms.Label()
        Me.ButtonBestellen = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxRechnungsnummer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFreischaltcode = New System.Windows.Forms.TextBox()
        Me.ButtonFreischalten = New System.Windows.Forms.Button()
        Me.LabelMeldung = New System.Windows.Forms.Label()
        Me.ButtonSchließen = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelBestellen
        '
        Me.LabelBestellen.Location = New System.Drawing.Point(12, 12)
        Me.LabelBestellen.Name = "LabelBestellen"
        Me.LabelBestellen.Size = New System.Drawing.Size(360, 32)
        Me.LabelBestellen.TabIndex = 0
        Me.LabelBestellen.Text = "Bestellen Sie die Vollversion auf unserer Homepage. Mit der Rechnung erhalten Sie Ihren Freischaltcode."
        '
        'ButtonBestellen
        '
        Me.ButtonBestellen.Location = New System.Drawing.Point(12, 50)
        Me.ButtonBestellen.Name = "ButtonBestellen"
        Me.ButtonBestellen.Size = New System.Drawing.Size(160, 28)
        Me.ButtonBestellen.TabIndex = 1
        Me.ButtonBestellen.Text = "Jetzt bestellen..."
        Me.ButtonBestellen.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxRechnungsnummer)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxFreischaltcode)
        Me.GroupBox1.Controls.Add(Me.ButtonFreischalten)
        Me.GroupBox1.Controls.Add(Me.LabelMeldung)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 150)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Freischalten"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rechnungsnummer"
        '
        'TextBoxRechnungsnummer
        '
        Me.TextBoxRechnungsnummer.Location = New System.Drawing.Point(150, 22)
        Me.TextBoxRechnungsnummer.Name = "TextBoxRechnungsnummer"
        Me.TextBoxRechnungsnummer.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxRechnungsnummer.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Freischaltcode"
        '
        'TextBoxFreischaltcode
        '
        Me.TextBoxFreischaltcode.Location = New System.Drawing.Point(150, 52)
        Me.TextBoxFreischaltcode.Name = "TextBoxFreischaltcode"
        Me.TextBoxFreischaltcode.Size = New System.Drawing.Size(195, 20)
        Me.TextBoxFreischaltcode.TabIndex = 3
        '
        'ButtonFreischalten
        '
        Me.ButtonFreischalten.Location = New System.Drawing.Point(150, 82)
        Me.ButtonFreischalten.Name = "ButtonFreischalten"
        Me.ButtonFreischalten.Size = New System.Drawing.Size(120, 28)
        Me.ButtonFreischalten.TabIndex = 4
        Me.ButtonFreischalten.Text = "Freischalten"
        Me.ButtonFreischalten.UseVisualStyleBackColor = True
        '
        'LabelMeldung
        '
        Me.LabelMeldung.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelMeldung.Location = New System.Drawing.Point(10, 115)
        Me.LabelMeldung.Name = "LabelMeldung"
        Me.LabelMeldung.Size = New System.Drawing.Size(340, 30)
        Me.LabelMeldung.TabIndex = 5
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSchließen.Location = New System.Drawing.Point(272, 250)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(100, 28)
        Me.ButtonSchließen.TabIndex = 3
        Me.ButtonSchließen.Text = "Schließen"
        Me.ButtonSchließen.UseVisualStyleBackColor = True
        '
        'FormBestellen
        '
        Me.AcceptButton = Me.ButtonFreischalten
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(384, 290)
        Me.Controls.Add(Me.LabelBestellen)
        Me.Controls.Add(Me.ButtonBestellen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBestellen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bestellen und Freischalten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelBestellen As System.Windows.Forms.Label
    Friend WithEvents ButtonBestellen As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRechnungsnummer As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFreischaltcode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFreischalten As System.Windows.Forms.Button
    Friend WithEvents LabelMeldung As System.Windows.Forms.Label
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
End Class
