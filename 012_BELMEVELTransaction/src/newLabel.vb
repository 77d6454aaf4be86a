' Label that draws a two-pixel CornflowerBlue rule at y 8 and 9, from x 0 to 92, each time it
' paints.
Imports UtilityLibrary
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public Class newLabel
	Inherits Label
	Private Sub newLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
		e.Graphics.SmoothingMode = SmoothingMode.HighQuality
		e.Graphics.DrawLine(Pens.CornflowerBlue, 0, 8, 92, 8)
		e.Graphics.DrawLine(Pens.CornflowerBlue, 0, 9, 92, 9)
	End Sub
End Class
