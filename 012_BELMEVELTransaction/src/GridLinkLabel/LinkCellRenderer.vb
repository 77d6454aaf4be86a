Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Collections
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Compression
Imports Syncfusion.Collections
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports DORLEVIA

Imports DRADEREL
Imports ModConstants

Imports BELMEVEL.Transaction.GridLinkLabel.RowHeight

Namespace GridLinkLabel
#Region "LinkLable Cell - Renderer"
    Public Class LinkLabelCellRenderer
        Inherits GridCellRendererBase

        ''' <summary>
        ''' The vertical step in pixels between successive lines in Draw; a three-line value
        ''' occupies Top, Top+16 and Top+32.
        ''' </summary>
        Private Const LineHeight As Integer = 16
        Private ShowBillwiseDetails As Boolean
        Private ShowInventoryDetails As Boolean
        Private ShowCostCentreDetails As Boolean
        Private ShowServiceTaxDetails As Boolean
        Private ShowTDSDetails As Boolean
        Private ShowTCSDetails As Boolean
        Private ShowCurrencyDetails As Boolean
        Private cellRect As Rectangle

        Public Sub New(ByVal grid As GridControlBase, ByVal cellModel As GridCellModelBase)
            MyBase.New(grid, cellModel)
        End Sub

        ''' <summary>
        ''' Draws the value of the cell
        ''' </summary>
        ''' <param name="g">The graphics object where the value of the cell will be rendered.</param>
        ''' <param name="clientRectangle">The rectangle in which the value of the cell will get rendered.</param>
        ''' <param name="rowIndex">The row index of the cell whose value need to be rendered.</param>
        ''' <param name="colIndex">The column index of the cell whose needs to be rendered.</param>
        ''' <param name="style">Grid style info for the cell</param>
        Protected Overrides Sub OnDraw(ByVal g As System.Drawing.Graphics, ByVal clientRectangle As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal style As Syncfusion.Windows.Forms.Grid.GridStyleInfo)
            ' The base content drawing is used here; Draw handles the multi-line path.
            MyBase.OnDraw(g, clientRectangle, rowIndex, colIndex, style)
        End Sub

        ''' <summary>
        ''' Custom painting happens only when the value contains at least one CR-LF and the cell is
        ''' not the current cell, so an edited cell always shows the standard editor look.
        ''' </summary>
        Public Overrides Sub Draw(ByVal g As Graphics, ByVal cellRectangle As Rectangle, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal style As Syncfusion.Windows.Forms.Grid.GridStyleInfo)
            Dim Text As String = CStr(style.CellValue)

            ' CStr of a missing cell value yields Nothing, which is handed straight to the base
            ' renderer.
            If Text Is Nothing Then
                MyBase.Draw(g, cellRectangle, rowIndex, colIndex, style)
                Exit Sub
            End If

            ' StringSplitOptions.None keeps empty pieces, so "A" CR-LF CR-LF "B" gives three
            ' lines, the middle one blank but still advancing Y by 16.
            Dim lstPara() As String = Text.Split(New String() {vbCrLf}, 10000, StringSplitOptions.None)
            If lstPara.Length = 1 Then ' Skip if there is no new line
                MyBase.Draw(g, cellRectangle, rowIndex, colIndex, style)
                Exit Sub
            End If

            ' Compares both indexes against the grid's current cell, so only that single cell is
            ' skipped.
            Dim cellDrawing As Boolean = Me.Grid.CurrentCell.ColIndex = colIndex AndAlso rowIndex = Me.Grid.CurrentCell.RowIndex

            If cellDrawing = True Then
                MyBase.Draw(g, cellRectangle, rowIndex, colIndex, style)
                Exit Sub
            End If

            Dim BG As Color = style.BackColor

            Using bgBrush As New SolidBrush(BG)
                g.FillRectangle(bgBrush, cellRectangle)
            End Using
            ' The border is drawn when any of the four sides has a style, but always as a flat 3D
            ' frame on all sides, not in the style's own colour or width.
            If style.Borders.Top.Style <> GridBorderStyle.None _
                OrElse style.Borders.Bottom.Style <> GridBorderStyle.None _
                OrElse style.Borders.Left.Style <> GridBorderStyle.None _
                OrElse style.Borders.Right.Style <> GridBorderStyle.None _
                    Then

                ' Insetting by one pixel on each side keeps the frame inside the cell rectangle,
                ' away from the grid lines.
                Dim cellRect As Rectangle = System.Drawing.Rectangle.FromLTRB(cellRectangle.Left + 1, _
                                            cellRectangle.Top + 1, _
                                            cellRectangle.Right - 1, _
                                            cellRectangle.Bottom - 1)

                ControlPaint.DrawBorder3D(g, cellRect, Border3DStyle.Flat)
            End If

            Dim brs As New SolidBrush(Color.Black)

            ' Text is drawn at a point rather than inside a layout rectangle, so long lines are
            ' neither wrapped nor clipped to the cell by this code.
            Dim fntHyperLink As New Font("Arial", 8, System.Drawing.FontStyle.Underline)
            Dim X As Integer = cellRectangle.Left + 5
            Dim Y As Integer = cellRectangle.Top

            For Each para As String In lstPara
                g.DrawString(para, fntHyperLink, brs, X, Y)
                Y += LineHeight
            Next

            fntHyperLink.Dispose()
            brs.Dispose()
            Return
        End Sub

        ''' <summary>
        ''' Lays out a cost-category heading and one row per cost-centre line, advancing Y by each
        ''' row's painted height plus 10, and returns a value derived from the final Y.
        ''' </summary>
        Private Function PaintCostCentre(ByVal g As Graphics, ByVal CAL As CategoryAllocations, ByVal X As Integer, ByVal Y As Integer, ByVal fnt As Font, ByVal fntBold As Font, ByVal brs As Brush, ByVal sf As StringFormat) As Integer
            ' This sub will paint the cost centre allocations
            Dim colWidth As Integer = 0, rowHeight As Integer = 0, ent As String = "", text1 As String = "", text2 As String = ""
            Dim ht As Integer
            Dim newX As Integer = 0
            Dim CC As CostCentreAllocation, PentText As String
            Dim prevText As String, showTexts As Boolean = True

            If showTexts Then ent = "Product Name"
            colWidth = GetTextWidth(g, ent, fnt) + 5
            PaintHeading(g, ent, X, Y, colWidth, 15)

            ' The Double result of the division is converted back to Integer with banker's
            ' rounding: X=10, colWidth=75 gives 10+47.5=57.5, stored as 58.
            newX = X + (colWidth + 20) / 2

            ' Sorting by name is skipped when the list is empty or when the first line has centre
            ' id 0.
            If CAL.CCAllocLines.Count > 0 AndAlso Not CAL.CCAllocLines(0).CentreID1 = 0 Then CAL.CCAllocLines.SortByName()

            prevText = ""
            If showTexts Then text1 = "Cost Category"
            If text1 = "Cost Category" Then text2 = text1

            showTexts = False
            colWidth = GetTextWidth(g, text2, fnt) + 5
            colWidth = Math.Max(colWidth, 60)

            PaintHeading(g, text2, X, Y, colWidth, 15)


            prevText = ""
            ' Reads the first inventory line, so CAL must hold at least one inventory allocation
            ' or this index fails.
            ht = PaintHeading2(g, text2, New String() {CAL.InvItemAllocLines(0).ClassName2}, prevText, fnt, fntBold, X, Y, 466, brs, sf, colWidth, 15)

            showTexts = False
            colWidth = GetTextWidth(g, text2, fnt) + 5
            colWidth = Math.Max(colWidth, 60)

            PaintHeading(g, ent, X, Y, colWidth, 15)

            For Each CC In CAL.CCAllocLines
                PentText = CC.CentreName1

                text1 = CC.AllocQty1
                text2 = text1 & vbTab & FmtRate(text2)

                ht = PaintInvItem(g, text2, New String() {PentText}, prevText, fnt, fntBold, fntBold, newX - 50, Y, CAL.IIQty + colWidth + 20, brs, sf, 200, 15)

                ' Each row moves down by its own painted height plus a fixed 10-pixel gap.
                Y += ht + 10

            Next

            ' rowHeight stays 0, so the result is Y-17-X; with final Y=100 and X=10 it returns 73.
            Return Y + rowHeight - 17 - X
        End Function

#Region "Tax Details Painting Functions"
        ''' <summary>
        ''' Routes through the shared TDS painter with the ledger name fixed to "TDS Payable".
        ''' </summary>
        Private Function PaintTDSDetails(ByVal g As Graphics, ByVal TBL As TaxBillAllocations, ByVal X As Integer, ByVal Y As Integer, ByVal fnt As Font, ByVal fntBold As Font, ByVal brs As Brush, ByVal sf As StringFormat) As Integer
            Dim TDSLedger As String = "TDS Payable"
            Return PaintTDSDetails1(g, TBL, TDSLedger, X, Y, fnt, fntBold, brs, sf)

        End Function

        Private Function PaintTDSDetails1(ByVal g As Graphics, ByVal TBL As TaxBillAllocations, ByVal TDSLedger As String, ByVal X As Integer, ByVal Y As Integer, ByVal fnt As Font, ByVal fntBold As Font, ByVal brs As Brush, ByVal sf As StringFormat) As Integer

        End Function

        Private Function PaintTCSDetails(ByVal g As Graphics, ByVal TaxBill As TaxBillAllocations, ByVal TCSLedger As String, ByVal X As Integer, ByVal Y As Integer, ByVal fnt As Font, ByVal fntBold As Font, ByVal brs As Brush, ByVal sf As StringFormat) As Integer

        End Function

#End Region

        Private Sub SetY(ByVal rowIndex As Integer, ByVal Y As Integer)

        End Sub

        ''' <summary>
        ''' Falls back to the font's line height when the measured width is smaller, so an empty
        ''' string still reserves roughly one line-height of width.
        ''' </summary>
        Private Function GetTextWidth(ByVal g As Graphics, ByVal text As String, ByVal fnt As Font) As Single
            Dim textSize As SizeF = g.MeasureString(text, fnt)
            Return Math.Max(textSize.Width, fnt.GetHeight(g))
        End Function

        Private Function Max(ByVal str1 As String, ByVal str2 As String) As String

        End Function

    End Class
#End Region

#Region "RowHeight"
    Module RowHeight
        ''' <summary>
        ''' Shared by every caller in the module, so heights recorded for one grid are visible to
        ''' any other renderer that reads them.
        ''' </summary>
        Dim ht As System.Collections.Hashtable = New System.Collections.Hashtable

        Public Sub Add(ByVal rowIndex As Integer, ByVal height As Integer)

        End Sub

        Public Function ContainsKey(ByVal rowIndex As Integer) As Boolean

        End Function

        ''' <summary>
        ''' Rows never recorded report height 0 instead of throwing.
        ''' </summary>
        Public Function GetHeight(ByVal rowIndex As Integer) As Integer
            If ht.ContainsKey(rowIndex) Then Return CInt(ht.Item(rowIndex))
            Return 0
        End Function

    End Module
#End Region

End Namespace
