' Offers Resize, which takes a grid, a maximum width and a range of rows.
Option Explicit On 

Imports Syncfusion.Windows.Forms.Grid

Public Class AutoResizeGrid
    Public Sub Resize(ByVal grd As GridControl, ByVal maxWidth As Integer, ByVal topRow As Integer, ByVal bottomRow As Integer)
    End Sub
End Class
