<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdate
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
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.TextBoxNews = New System.Windows.Forms.TextBox()
        Me.LabelPreis = New System.Windows.Forms.Label()
        Me.ButtonDownload = New System.Windows.Forms.Button()
        Me.ButtonSchließen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(12, 12)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(360, 20)
        Me.LabelVersion.TabIndex = 0
        '
        'TextBoxNews
        '
        Me.TextBoxNews.Location = New System.Drawing.Point(12, 38)
        Me.TextBoxNews.Multiline = True
        Me.TextBoxNews.Name = "TextBoxNews"
        Me.TextBoxNews.ReadOnly = True
        Me.TextBoxNews.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxNews.Size = New System.Drawing.Size(360, 120)
        Me.TextBoxNews.TabIndex = 1
        '
        'LabelPreis
        '
        Me.LabelPreis.Location = New System.Drawing.Point(12, 165)
        Me.LabelPreis.Name = "LabelPreis"
        Me.LabelPreis.Size = New System.Drawing.Size(360, 20)
        Me.LabelPreis.TabIndex = 2
        '
        'ButtonDownload
        '
        Me.ButtonDownload.Location = New System.Drawing.Point(12, 195)
        Me.ButtonDownload.Name = "ButtonDownload"
        Me.ButtonDownload.Size = New System.Drawing.Size(160, 28)
        Me.ButtonDownload.TabIndex = 3
        Me.ButtonDownload.Text = "Update herunterladen"
        Me.ButtonDownload.UseVisualStyleBackColor = True
        '
        'ButtonSchließen
        '
        Me.ButtonSchließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSchließen.Location = New System.Drawing.Point(272, 195)
        Me.ButtonSchließen.Name = "ButtonSchließen"
        Me.ButtonSchließen.Size = New System.Drawing.Size(100, 28)
        Me.ButtonSchließen.TabIndex = 4
        Me.ButtonSchließen.Text = "Schließen"
        Me.ButtonSchließen.UseVisualStyleBackColor = True
        '
        'FormUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSchließen
        Me.ClientSize = New System.Drawing.Size(384, 235)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.TextBoxNews)
        Me.Controls.Add(Me.LabelPreis)
        Me.Controls.Add(Me.ButtonDownload)
        Me.Controls.Add(Me.ButtonSchließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUpdate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents TextBoxNews As System.Windows.Forms.TextBox
    Friend WithEvents LabelPreis As System.Windows.Forms.Label
    Friend WithEvents ButtonDownload As System.Windows.Forms.Button
    Friend WithEvents ButtonSchließen As System.Windows.Forms.Button
End Class
