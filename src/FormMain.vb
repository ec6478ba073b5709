<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

	' Declaración de variables
	Private x_merken As Single
	''' <summary>
	''' The Single fields start at 0 until code assigns them.
	''' </summary>
	Private y_merken As Single
	Private x_diff As Single
	Private y_diff As Single
	Private anzahlmusterbuttons As Integer
	''' <summary>
	''' FileName holds Nothing until it is assigned, so any read before then must allow for Nothing.
	''' </summary>
	Private FileName As String

    Private components As System.ComponentModel.IContainer

    'MenuStrip
End Class
