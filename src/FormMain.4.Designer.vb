Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelRegister As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBoxLabelTitel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLabelBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLernvideo As System.Windows.Forms.Button
    Friend WithEvents LernvideoAnsehenToolStripMenuItem As ToolStripMenuItem
End Class
