' Draws a strip of column totals meant to sit under a Syncfusion grid and follow its columns.
' Values set through the default Item indexer are kept in a hashtable keyed by column index, and
' each change forces a repaint. OnPaint fills a vertical gradient and then lines up any child
' labels against the grid's horizontal scroll. It then right-aligns each stored total inside that
' column's row-0 cell bounds. Nothing past the gradient is drawn until BindToGrid is set.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Collections
Imports Syncfusion.Windows.Forms.Grid

#Region "Control : Copula"
<DefaultProperty("Item")> Class TotalsPanel
    Inherits System.Windows.Forms.Control

    Private mGrd As GridControl
    Private mHt As Hashtable
    Private mStartColor As Color


    <Category("Appearance")> _
    Public Property StartColor() As Color
        Get
            Return mStartColor
        End Get
        Set(ByVal Value As Color)
            mStartColor = Value
        End Set
    End Property

    Property BindToGrid() As GridControl
        Get
            Return mGrd
        End Get
        Set(ByVal Value As GridControl)
            mGrd = Value
        End Set
    End Property
    Property TabStop() As Boolean
        Get
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Reading a column with no stored total returns an empty string; setting one replaces any
    ''' earlier value and invalidates the control.
    ''' </summary>
    Default Property Item(ByVal colIndex As Integer) As String
        Get
            If mHt.ContainsKey(colIndex) = True Then
                Return mHt.Item(colIndex)
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            mHt.Item(colIndex) = Value
            Me.Invalidate()
        End Set
    End Property

    Sub New()

        mHt = New System.Collections.Hashtable
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

        ' An angle of 90 degrees runs the gradient top to bottom, from BackColor to StartColor.
        Using br As New LinearGradientBrush(New RectangleF(0, 0, Me.Width, Me.Height), _
                        Me.BackColor, StartColor, 90)
            e.Graphics.FillRectangle(br, e.ClipRectangle)
        End Using

        If mGrd Is Nothing Then Exit Sub

        ' Draw totals
        Dim x As Integer = -mGrd.HScrollPixelPos

        ' Children are placed edge to edge starting at minus the scroll offset. With
        ' HScrollPixelPos 40 and label widths 100 and 80, they land at -40 and 60. Every child
        ' must be a Label, or this loop fails.
        For Each lab As Label In Me.Controls
            lab.Left = x
            x += lab.Width
        Next lab

        ' The totals set through Item, each right-aligned under its column.
        For Each colIndex As Integer In mHt.Keys
            ' Each total takes the horizontal span of that column's header cell but the full
            ' height of the panel.
            Dim rc As Rectangle = mGrd.RangeInfoToRectangle(GridRangeInfo.Cell(0, colIndex))
            TextRenderer.DrawText(e.Graphics, CStr(mHt(colIndex)), Font, New Rectangle(rc.Left, 0, rc.Width, Height), ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        Next
    End Sub


    ''' <summary>
    ''' The base background paint is suppressed so only the gradient from OnPaint appears and the
    ''' control does not flicker between two fills.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)

        ' We overide OnPaintBackground to not paint any background on our control
    End Sub

End Class
#End Region
