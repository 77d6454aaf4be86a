' Works with Syncfusion GridControl instances: AllGridsMerge takes an array of grids and a Boolean
' array, returns Nothing for any input, and calls none of the private steps, each of which runs no
' statements.
Option Explicit On

Imports Syncfusion.Windows.Forms.Grid
Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class MergeGrids2
    Private col, TotCols, TotRows As Integer
    Private blnNewLine As Boolean
    Private MaxHeight As Double
    Private MaxHeightGrid As GridControl
    Private iCurrentInsRow As Integer

    Private grdContainer As GridControl

    Private Sub Initialize()

    End Sub

    ''' <summary>
    ''' Callers get Nothing rather than a grid, so they must check the result before use.
    ''' </summary>
    Public Function AllGridsMerge(ByVal grids() As GridControl, ByVal position() As Boolean) As GridControl

        Return Nothing

    End Function

    Private Sub GridDataMerge(ByVal grdToMerge As GridControl, ByVal side As Boolean)

    End Sub

    Private Sub RemoveBlankRowCol(ByVal grdToRemove As GridControl)

    End Sub

    Private Sub WriteIngrdContainer(ByVal grdToMerge As GridControl)

    End Sub

    Private Sub NewLine()

    End Sub

End Class
