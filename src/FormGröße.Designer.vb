<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGröße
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
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonAbbruch = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelStandard39 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelStandard59 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDownRand = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownHöhe = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownBreite = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownRand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBreite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(192, 302)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(76, 28)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonAbbruch
        '
        Me.ButtonAbbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonAbbruch.Location = New System.Drawing.Point(110, 300)
        Me.ButtonAbbruch.Name = "ButtonAbbruch"
        Me.ButtonAbbruch.Size = New System.Drawing.Size(76, 30)
        Me.ButtonAbbruch.TabIndex = 1
        Me.ButtonAbbruch.Text = "Abbruch"
        Me.ButtonAbbruch.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.LinkLabelStandard39)
        Me.GroupBox1.Controls.Add(Me.LinkLabelStandard59)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownRand)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownHöhe)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownBreite)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(245, 240)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Einstellungen"
        '
        'LinkLabelStandard39
        '
        Me.LinkLabelStandard39.AutoSize = True
        Me.LinkLabelStandard39.Location = New System.Drawing.Point(20, 153)
        Me.LinkLabelStandard39.Name = "LinkLabelStandard39"
        Me.LinkLabelStandard39.Size = New System.Drawing.Size(139, 13)
        Me.LinkLabelStandard39.TabIndex = 10
        Me.LinkLabelStandard39.TabStop = True
        Me.LinkLabelStandard39.Text = "Standardgröße 36 * 190 mm"
        '
        'LinkLabelStandard59
        '
        Me.LinkLabelStandard59.AutoSize = True
        Me.LinkLabelStandard59.Location = New System.Drawing.Point(20, 129)
        Me.LinkLabelStandard59.Name = "LinkLabelStandard59"
        Me.LinkLabelStandard59.Size = New System.Drawing.Size(139, 13)
        Me.LinkLabelStandard59.TabIndex = 9
        Me.LinkLabelStandard59.TabStop = True
        Me.LinkLabelStandard59.Text = "Standardgröße 60 * 190 mm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(203, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "mm"
        '
        'NumericUpDownRand
        '
        Me.NumericUpDownRand.DecimalPlaces = 2
        Me.NumericUpDownRand.Location = New System.Drawing.Point(131, 85)
        Me.NumericUpDownRand.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDownRand.Name = "NumericUpDownRand"
        Me.NumericUpDownRand.Size = New System.Drawing.Size(66, 20)
        Me.NumericUpDownRand.TabIndex = 7
        Me.NumericUpDownRand.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Textrand"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(203, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "mm"
        '
        'NumericUpDownHöhe
        '
        Me.NumericUpDownHöhe.DecimalPlaces = 2
        Me.NumericUpDownHöhe.Location = New System.Drawing.Point(131, 59)
        Me.NumericUpDownHöhe.Maximum = New Decimal(New Integer() {297, 0, 0, 0})
        Me.NumericUpDownHöhe.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownHöhe.Name = "NumericUpDownHöhe"
        Me.NumericUpDownHöhe.Size = New System.Drawing.Size(66, 20)
        Me.NumericUpDownHöhe.TabIndex = 4
        Me.NumericUpDownHöhe.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Labelhöhe"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "mm"
        '
        'NumericUpDownBreite
        '
        Me.NumericUpDownBreite.DecimalPlaces = 2
        Me.NumericUpDownBreite.Location = New System.Drawing.Point(131, 33)
        Me.NumericUpDownBreite.Maximum = New Decimal(New Integer() {297, 0, 0, 0})
        Me.NumericUpDownBreite.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownBreite.Name = "NumericUpDownBreite"
        Me.NumericUpDownBreite.Size = New System.Drawing.Size(66, 20)
        Me.NumericUpDownBreite.TabIndex = 1
        Me.NumericUpDownBreite.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Labelbreite"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(20, 202)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(165, 13)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Standardgröße Quer 36 * 190 mm"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(20, 178)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(165, 13)
        Me.LinkLabel2.TabIndex = 11
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Standardgröße Quer 190 * 60 mm"
        '
        'FormGröße
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.ButtonAbbruch
        Me.ClientSize = New System.Drawing.Size(292, 342)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonAbbruch)
        Me.Controls.Add(Me.ButtonOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGröße"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownRand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBreite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbruch As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRand As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownHöhe As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBreite As System.Windows.Forms.NumericUpDown
    Friend WithEvents LinkLabelStandard39 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelStandard59 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
End Class
