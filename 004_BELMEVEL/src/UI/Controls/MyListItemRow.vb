' Drawing pieces for the row list. RoundedPanel fills and outlines a rounded rectangle on every
' paint. BaseRow is the abstract row that holds the state MyList reads and writes and leaves Draw
' to subclasses. MyListItemRow is a concrete row that paints its Title. MyList sets Top during
' layout, toggles Highlight and HasFocus, and calls Draw with the rectangle to fill. MyListItemRow
' reports each Title or Statistics change through its Owner, so Owner must be set before either
' property.
Namespace UI.Controls

Public Class RoundedPanel
    Inherits System.Windows.Forms.Panel

    Public Sub New()
        BorderColor = Color.Black
        FillColor = Color.Azure
        ' Double buffering paints the path off-screen and shows it in one step, so the fill and
        ' the border do not flicker.
        DoubleBuffered = True
    End Sub

    Private mCorner As Integer
    ''' <summary>
    ''' DefaultValue only guides the designer's serialization and reset; the field itself starts at
    ''' 0, and OnPaint passes its own radius of 11.
    ''' </summary>
    <System.ComponentModel.DefaultValue(8)> _
    Public Property Corner() As Integer
        Get
            Return mCorner
        End Get
        Set(ByVal Value As Integer)
            mCorner = Value
        End Set
    End Property

    Private mBorderColor As Color
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value As Color)
            mBorderColor = Value
        End Set
    End Property

    Private mFillColor As Color
    Public Property FillColor() As Color
        Get
            Return mFillColor
        End Get
        Set(ByVal Value As Color)
            mFillColor = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Right and bottom are passed as Width - 1 and Height - 1 so that the outline stays inside
        ' the panel.
        DrawRoundRect(e.Graphics, New Pen(BorderColor, 1), 0, 0, Width - 1, Height - 1, 11)
    End Sub

    Private Sub DrawRoundRect(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal radius As Single)

        Dim b As New SolidBrush(Color.FromArgb(0, 0, 0))
        Dim fp As New Drawing2D.GraphicsPath

        ' Each arc box is radius by radius, so radius works as the corner's diameter, and width
        ' and height act as right and bottom coordinates. A 100 by 50 panel gives boxes at (0,0),
        ' (88,0), (88,38) and (0,38), each 11 pixels square.
        fp.AddArc(x, y, radius, radius, 180, 90)
        fp.AddArc(width - radius, y, radius, radius, 270, 90)
        fp.AddArc(width - radius, height - radius, radius, radius, 0, 90)
        fp.AddArc(x, height - radius, radius, radius, 90, 90)

        ' GraphicsPath joins each arc to the next with a straight edge, and CloseFigure adds the
        ' last edge back to the first arc.
        fp.CloseFigure()

        ' Part of the line overflows outside of the panel
        b.Color = FillColor
        p.Width = 1
        ' Filling before outlining keeps the border on top of the fill.
        g.FillPath(b, fp)
        g.DrawPath(p, fp)
    End Sub


End Class

''' <summary>
''' MyList stacks these rows by Top, hit-tests them by Top and Height, toggles Highlight and
''' HasFocus, and calls Draw on each.
''' </summary>
Public MustInherit Class BaseRow

    Implements IRow

    Public Event GotFocus As EventHandler Implements IRow.GotFocus
    Public Event LostFocus As EventHandler Implements IRow.LostFocus

    ''' <summary>
    ''' MyList casts every row to BaseRow and calls this with the row's strip of the view as rect.
    ''' </summary>
    Public MustOverride Sub Draw(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal rect As Rectangle) Implements IRow.Draw


    Private mHasFocus As Boolean
    Private mHeight As Integer
    Private mHighlight As Boolean


    Private mOwner As MyList


    Private mTabStop As Boolean
    Private mTag As Object
    Private mTooltip As String
    Private mTop As String
    ''' <summary>
    ''' Visible and TabStop start False and Height starts at 0, so a new row is skipped by layout,
    ''' drawing and tab navigation until Visible is set.
    ''' </summary>
    Private mVisible As Boolean

    Public Sub New()
    End Sub

    Public Property HasFocus() As Boolean Implements IRow.HasFocus
        Get
            Return mHasFocus

        End Get
        Set(ByVal Value As Boolean)
            mHasFocus = Value

        End Set
    End Property

    Public Overridable Property Height() As Integer Implements IRow.Height
        Get
            Return mHeight
        End Get
        Set(ByVal Value As Integer)
            mHeight = Value
        End Set
    End Property

    Public Property Highlight() As Boolean Implements IRow.Highlight
        Get
            Return mHighlight

        End Get
        Set(ByVal Value As Boolean)
            mHighlight = Value

        End Set
    End Property

    Private mID As String

    Public Property ID() As String Implements IRow.ID
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property

    Public Property Owner() As MyList Implements IRow.Owner
        Get
            Return mOwner
        End Get
        Set(ByVal Value As MyList)
            mOwner = Value
        End Set
    End Property

    Public Property TabStop() As Boolean Implements IRow.TabStop
        Get
            Return mTabStop
        End Get
        Set(ByVal Value As Boolean)
            mTabStop = Value
        End Set
    End Property

    Public Property Tag() As Object Implements IRow.Tag
        Get
            Return mTag
        End Get
        Set(ByVal Value As Object)
            mTag = Value
        End Set
    End Property

    Public Property Tooltip() As String Implements IRow.Tooltip
        Get
            Return mTooltip
        End Get
        Set(ByVal Value As String)
            mTooltip = Value
        End Set
    End Property

    ''' <summary>
    ''' MyList writes Top with CStr and converts it back to a number wherever it compares or draws,
    ''' so text that is not a number makes those conversions throw.
    ''' </summary>
    Public Property Top() As String Implements IRow.Top
        Get
            Return mTop
        End Get
        Set(ByVal Value As String)
            mTop = Value
        End Set
    End Property

    Public Property Visible() As Boolean Implements IRow.Visible
        Get
            Return mVisible
        End Get
        Set(ByVal Value As Boolean)
            mVisible = Value
        End Set
    End Property

    ''' <summary>
    ''' Does nothing by default. MyList calls it on every row when Tab is pressed, after setting
    ''' MousePosition.
    ''' </summary>
    Public Overridable Sub CalculateLayout(ByVal g As Graphics) Implements IRow.CalculateLayout

    End Sub


    Public Overridable Function GetTabStopCount() As Integer Implements IRow.GetTabStopCount
        Return 0
    End Function

    Public Property TabStopIndex() As Integer Implements IRow.TabStopIndex
        Get
            ' A per-row value, separate from MyList's own focused-row index.
            Return mTabStopIndex
        End Get
        Set(ByVal Value As Integer)
            mTabStopIndex = Value
        End Set
    End Property

    Private mTabStopIndex As Integer
    Public Property MousePosition() As Point Implements IRow.MousePosition
        Get
            Return mMousePosition
        End Get
        Set(ByVal Value As Point)
            mMousePosition = Value
        End Set
    End Property

    Private mMousePosition As Point

    Protected Function GetItemWidth() As Integer
        ' Uses the owner's full Width rather than its visible area, and needs Owner to be set.
        Return Owner.Width - 1
    End Function


End Class

Public Class MyListItemRow
    Inherits BaseRow

    Public Shared HighlightColor As System.Drawing.Color
    Public Shared ActiveLinkColor As System.Drawing.Color


    Shared Sub New()
        HighlightColor = Color.FromArgb(&HC9, &HDF, &HF8)
        ActiveLinkColor = Color.FromArgb(&H5F, &HAA, &HDD)
    End Sub

    Public Sub New(ByVal parent As MyList, ByVal sID As String)
        ' Only Owner is set; Title and Statistics stay Nothing.
        Owner = parent
    End Sub

    Public Sub New(ByVal parent As MyList, ByVal sID As String, ByVal sTitle As String, ByVal sStatistics As String, ByVal oTag As Object)
        ' Owner is set first because both setters go through Owner. Title is set last, so
        ' RowText ends up holding the title.
        Owner = parent
        Statistics = sStatistics
        Title = sTitle

    End Sub

    Private mTitle As String
    Private mStatistics As String

    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal Value As String)
            mTitle = Value
            ' Arguments are evaluated left to right, so Writers goes up by one and straight back
            ' down (0, 1, 0), and the result of Math.Max is discarded.
            System.Math.Max(System.Threading.Interlocked.Increment(Owner.Writers), System.Threading.Interlocked.Decrement(Owner.Writers))
            ' RowText belongs to the owner, so it holds whichever Title or Statistics of any of
            ' its rows was written last.
            Owner.RowText = Value
            System.Math.Max(System.Threading.Interlocked.Increment(Owner.Writers), System.Threading.Interlocked.Decrement(Owner.Writers))
        End Set
    End Property

    Public Property Statistics() As String
        Get
            Return mStatistics
        End Get
        Set(ByVal Value As String)
            mStatistics = Value
            System.Math.Max(System.Threading.Interlocked.Increment(Owner.Writers), System.Threading.Interlocked.Decrement(Owner.Writers))
            Owner.RowText = Value
            System.Math.Max(System.Threading.Interlocked.Increment(Owner.Writers), System.Threading.Interlocked.Decrement(Owner.Writers))
        End Set
    End Property


    Protected Function GetPath(ByVal rect As Rectangle) As System.Drawing.Drawing2D.GraphicsPath

        Dim path As New System.Drawing.Drawing2D.GraphicsPath()

        Const offset As Single = 10 ' The length of the part of the path that cuts the corner.

        path.FillMode = System.Drawing.Drawing2D.FillMode.Winding
        ' Consecutive AddLine segments are joined, so the top edge up to the cut corner is
        ' implied, and CloseFigure adds the bottom edge. A rect at (0,0) sized 100 by 30 gives the
        ' points (0,30), (0,0), (90,0), (100,10) and (100,30).
        path.AddLine(rect.X, rect.Bottom, rect.X, rect.Y)

        path.AddLine(rect.Right - offset, rect.Y, rect.Right, rect.Y + offset)

        path.AddLine(rect.Right, rect.Y + offset, rect.Right, rect.Bottom)

        path.CloseFigure()

        Return path

    End Function


    Public Overrides Sub Draw(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal rect As Rectangle)

        ' The font is created for each draw and disposed at the end. Both branches paint a black
        ' fill with the white title wrapped inside rect.
        Dim titleFont As New Font("Arial", 10, FontStyle.Bold)
        If HasFocus Then
            e.Graphics.FillRectangle(Brushes.Black, rect)
            e.Graphics.DrawString(Title, titleFont, Brushes.White, rect)

        Else
            'Draw background of row
            e.Graphics.FillRectangle(Brushes.Black, rect)
            e.Graphics.DrawString(Title, titleFont, Brushes.White, rect)

        End If
        titleFont.Dispose()


    End Sub


End Class

End Namespace
