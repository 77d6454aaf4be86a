' Draws a vertical list of row groups, each a header followed by its rows, and lets the user pick
' a row with the mouse or the arrow keys. GroupControl owns a RowGroupCollection, and each
' collection's Add sets the item's Parent, which links rows to their group and groups to the
' control. Layout is lazy: InvalidateLayout clears isLayoutValid and repaints. OnPaint then runs
' Measure, Arrange and UpdateScollbar, then each group's Draw. BeginUpdate makes Measure and
' Arrange return early, and selecting a different non-null row raises ItemClicked.
Imports System.Collections.Generic

Public Class GroupControl
    Inherits Control

    Public Event ItemClicked(ByVal sender As Object, ByVal e As RowClickEventArgs)

    ''' <summary>
    ''' Row under the mouse pointer, updated by GroupControl_MouseMove. A change forces a new layout
    ''' and a repaint.
    ''' </summary>
    Friend mHoverItem As Row

    Sub New()
        MyBase.New()
        ' The collection already exists from its field initializer when this body runs, so its
        ' Parent can be set here. Groups added later through Add take this control as their
        ' Parent.
        mRowGroups.Parent = Me
    End Sub
    
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property RowGroups() As RowGroupCollection
        Get
            Return mRowGroups
        End Get
    End Property
    Private WithEvents mRowGroups As New RowGroupCollection


    ''' <summary>
    ''' The group is attached through the collection's Add, which sets its Parent to this control.
    ''' </summary>
    Public Function AddRowGroup(ByVal text As String) As RowGroup
        Dim r As New RowGroup(text)

        mRowGroups.Add(r)
        Return r
    End Function

    Public Function AddRowGroup() As RowGroup
        Return AddRowGroup(Nothing)
    End Function

    Private Function IsUpdating() As Boolean
        Return mBeginUpdate
    End Function

    Public Sub BeginUpdate()
        If Not mBeginUpdate Then
            mBeginUpdate = True
        End If
    End Sub
    ''' <summary>
    ''' Clears the update flag but asks for a new layout only when force is True. Without force,
    ''' changes made during the update stay unmeasured until something else invalidates the layout.
    ''' </summary>
    Public Sub EndUpdate(Optional ByVal force As Boolean = False)
        If mBeginUpdate Then
            mBeginUpdate = False

            If (force) Then
                InvalidateLayout()
            End If
        End If
    End Sub

    Private Sub Measure()

        If (IsUpdating()) Then
            Return
        End If

        ' clientHeight is reset here and rebuilt in Arrange. Arrange must run after Measure
        ' because it stacks groups by the heights Measure computed.
        clientHeight = 0
        For Each rg As RowGroup In mRowGroups
            rg.Measure()
        Next
    End Sub

    Private Sub Arrange()
        If (IsUpdating()) Then
            Return
        End If

        Dim a As Integer = 0
        Dim b As Integer = 0


        clientHeight = 0
        For Each rg As RowGroup In mRowGroups
            rg.Left = 0
            rg.Width = MyBase.ClientRectangle.Width
            ' Groups are stacked with no gap. With heights 67 and 40, the tops are 0 and 67 and
            ' clientHeight ends at 107.
            rg.Top = clientHeight
            rg.Arrange()
            clientHeight += rg.Height
        Next
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
        MyBase.OnSizeChanged(e)
        ' A resize changes group widths, so the layout is redone on the next paint.
        InvalidateLayout()

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The flag is set even when Measure and Arrange returned early during an update, so the
        ' layout is not redone until InvalidateLayout runs again.
        If Not isLayoutValid Then
            Measure()
            Arrange()
            isLayoutValid = True
        End If

        UpdateScollbar()


        MyBase.OnPaint(e)


        e.Graphics.Clear(Color.WhiteSmoke)

        For Each rg As RowGroup In mRowGroups
            rg.Draw(e)
        Next
    End Sub

    Private Sub UpdateScollbar(Optional ByVal b As Boolean = False)
        Dim t As Boolean = clientHeight - VerticalScrollBar.Value < MyBase.ClientRectangle.Height OrElse _
              clientHeight - VerticalScrollBar.Value >= MyBase.ClientRectangle.Height
        Dim setValue As Integer = VerticalScrollBar.Value
        Dim setHeight As Integer = MyBase.ClientRectangle.Height

        ' Keeps the scroll range inside the content. With clientHeight 500, a client area 200 high
        ' and value 400, the sum 600 exceeds 500, so LargeChange becomes 100 and the value is
        ' pulled back to 300. With clientHeight 150 and value 0, the value stays 0 and LargeChange
        ' is 150.
        If setValue + MyBase.ClientRectangle.Height > clientHeight Then
            setHeight = clientHeight - setValue
            If Not VerticalScrollBar.Value = 0 Then
                setValue = clientHeight - MyBase.ClientRectangle.Height
            End If
        End If


        ' With clientHeight 100, value 150 and a client area 200 high, setHeight is -50 and
        ' setValue is -100. The two clamps turn them into 0 and 100.
        If setValue < 0 Then
            setValue = 0
        End If

        If setHeight < 0 Then
            setHeight = clientHeight - setValue
        End If

        VerticalScrollBar.Value = setValue
        VerticalScrollBar.LargeChange = setHeight
        VerticalScrollBar.Maximum = clientHeight


        ' Group tops are recomputed from 0 in collection order, and widths leave room for the
        ' scroll bar. Row tops set by Arrange are left as they are.
        Dim groupTop As Integer = 0
        For Each rg As RowGroup In mRowGroups
            rg.Top = groupTop
            groupTop += rg.Height
            rg.Width = MyBase.ClientRectangle.Width - VerticalScrollBar.Width
        Next

        Invalidate()
    End Sub

    Private mFocus As Boolean
    Private mHover As Boolean

    Friend mSelectedRow As Row


    Private Sub GroupControl_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
        UpdateScollbar()
    End Sub


    Private Sub mRowGroups_ListChanged(ByVal sender As Object, ByVal e As EventArgs)
        InvalidateLayout()
    End Sub

    ''' <summary>
    ''' Every size-affecting change goes through here, so the next OnPaint redoes Measure and
    ''' Arrange before drawing.
    ''' </summary>
    Friend Sub InvalidateLayout()
        isLayoutValid = False
        Invalidate()
    End Sub

    Private Sub GroupControl_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        mHover = True

    End Sub

    Private Sub GroupControl_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        mHover = False

    End Sub

    Private Sub GroupControl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Mouse coordinates are shifted by the scroll value into content coordinates, the same
        ' space that group and row tops use.
        Dim origin As Point = New Point(e.X, e.Y + VerticalScrollBar.Value)
        Dim pt As Point = origin

        Dim r As Row = Me.GetRowFromPoint(pt)
        ' Layout is invalidated only when the hovered row changes, so moving within one row causes
        ' no repaint.
        If Not (mHoverItem Is r) Then
            mHoverItem = r
            InvalidateLayout()
        End If
    End Sub

    ''' <summary>
    ''' Only the first visible group containing the point is searched. A point on its header or
    ''' below its last row returns Nothing without trying later groups. Row bounds start at x 0 and
    ''' span the group width, so the y value picks the row.
    ''' </summary>
    Public Function GetRowFromPoint(ByVal pt As Point) As Row

        For Each rg As RowGroup In mRowGroups

            If (Not rg.Visible) Then
                Continue For
            End If

            Dim r As Rectangle = rg.Bounds()
            If r.Contains(pt) Then


                For Each r0 As Row In rg.Rows

                    r = r0.Bounds()
                    If r.Contains(pt) Then

                        Return r0
                    End If

                Next
                Return Nothing
            End If


        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the first row of the first later group that is visible and has rows, skipping hidden
    ''' or empty groups. The row's own Visible flag is not checked.
    ''' </summary>
    Private Function GetNextRow(ByVal col As RowGroupCollection, ByVal rg As RowGroup) As Row
        Dim passedGroup As Boolean = False
        For Each rg0 As RowGroup In col
            If rg Is rg0 Then
                passedGroup = True
            ElseIf passedGroup Then
                If rg0.Visible AndAlso rg0.Rows.Count > 0 Then
                    Return rg0.Rows(0)
                End If
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Looks only at the group just before rg. If that group is hidden or empty, Nothing is
    ''' returned even when an earlier group has rows.
    ''' </summary>
    Private Function GetPreviousRow(ByVal col As RowGroupCollection, ByVal rg As RowGroup) As Row
        Dim i As Integer = col.IndexOf(rg)
        If i >= 1 Then
            Dim rg0 As RowGroup = col(i - 1)
            If rg0.Visible AndAlso rg0.Rows.Count > 0 Then
                Return rg0.Rows(rg0.Rows.Count - 1)
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Once r1 is found, the first row of the next visible non-empty group is returned at once.
    ''' Only when no such group follows does the scan go on to the next visible row after r1 in the
    ''' same group. With groups A[a1, a2] and B[b1], the row after a1 is b1. A Nothing or unknown r1
    ''' gives Nothing.
    ''' </summary>
    Public Function GetNextSelectableRow(ByVal r1 As Row) As Row
        Dim passedRow As Boolean = False
        Dim r2 As Row

        For Each rg As RowGroup In mRowGroups
            If passedRow Then
                If rg.Visible AndAlso rg.Rows.Count > 0 Then
                    Return rg.Rows(0)
                End If
            Else
                For Each r As Row In rg.Rows
                    If passedRow Then
                        If r.Visible Then
                            Return r
                        End If
                    ElseIf r Is r1 Then
                        r2 = GetNextRow(mRowGroups, rg)
                        If r2 IsNot Nothing Then
                            Return r2
                        End If
                        passedRow = True
                    End If
                Next
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the last row of the group before the one holding r1, via GetPreviousRow. An r1 in
    ''' the first group, or an unknown r1, gives Nothing.
    ''' </summary>
    Public Function GetPreviousSelectableRow(ByVal r1 As Row) As Row
        Dim r2 As Row

        For Each rg As RowGroup In mRowGroups
            For Each r0 As Row In rg.Rows
                If r0 Is r1 Then
                    Return GetPreviousRow(mRowGroups, rg)
                End If
                If r0.Visible Then
                    r2 = r0
                End If
            Next
        Next

        Return Nothing
    End Function

    Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
        MyBase.[Select](directed, forward)
    End Sub

    ''' <summary>
    ''' Nothing happens when r is already selected. Passing Nothing clears the selection and
    ''' repaints, but raises no ItemClicked.
    ''' </summary>
    Public Sub SelectRow(ByVal r As Row)
        If Not (mSelectedRow Is r) Then
            mSelectedRow = r
            Invalidate()

            If r IsNot Nothing AndAlso mRowGroups.Count > 0 Then
                RaiseEvent ItemClicked(Me, New RowClickEventArgs(r))
            End If
        End If
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Modifier bits are masked off before comparing, so Shift+Down and Ctrl+Down also move the
        ' selection, while Alt+Down goes to the base. The key is consumed even when nothing moves.
        ' With no row selected, for example, the next row is Nothing and SelectRow changes
        ' nothing.
        If (keyData And Not Keys.Modifiers) = Keys.Down AndAlso (keyData And Keys.Alt) <> Keys.Alt Then
            SelectRow(GetNextSelectableRow(mSelectedRow))
            Return True
        End If

        If (keyData And Not Keys.Modifiers) = Keys.Up AndAlso (keyData And Keys.Alt) <> Keys.Alt Then
            SelectRow(GetPreviousSelectableRow(mSelectedRow))
            Return True
        End If

        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Sub GroupControl_LostFocus(ByVal sender As Object, ByVal e As EventArgs)


    End Sub

    Private Sub GroupControl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A click outside any row passes Nothing to SelectRow, which clears the selection.
        Dim origin As Point = New Point(e.X, e.Y + VerticalScrollBar.Value)
        Dim pt As Point = origin

        Dim r As Row = Me.GetRowFromPoint(pt)
        SelectRow(r)
    End Sub

#Region "BeginEndUpate"
    Private mBeginUpdate As Boolean
    Private clientHeight As Integer
#End Region

#Region "XpLayout"
    Private columnCollection As List(Of RowGroupCollection)
    Private c1 As RowGroupCollection
    Private c2 As RowGroupCollection
    Private c3 As RowGroupCollection

    ''' <summary>
    ''' False until the first paint lays out the groups, and cleared again by InvalidateLayout.
    ''' </summary>
    Private isLayoutValid As Boolean

#End Region

End Class


''' <summary>
''' Carries the newly selected row to ItemClicked handlers.
''' </summary>
Public Class RowClickEventArgs
    Inherits EventArgs

   Public Sub New(ByVal r As Row)
        Me.Row = r
    End Sub

    Private mRow As Row
    Public Property Row() As Row
        Get
            Return mRow
        End Get
        Set(ByVal value As Row)
            mRow = value
        End Set
    End Property
End Class

''' <summary>
''' One line inside a group. Its Top is written by the group's Arrange and its Parent by
''' RowCollection.Add.
''' </summary>
Public Class Row
    Implements IDisposable
    Public Parent As RowGroup
    Public Top As Integer
    Friend mHeight As Integer
    Friend mVisible As Boolean

    Protected mText As String
    Protected mTag As String


    Public Property Tag() As String
        Get
            Return mTag
        End Get
        Set(ByVal Value As String)
            mTag = Value
        End Set
    End Property

    Private mMargin As Padding
    Public Property Margin() As Padding
        Get
            Return mMargin
        End Get
        Set(ByVal value As Padding)
            mMargin = value
        End Set
    End Property

    Public TagObject As Object

    Public Property Height() As Integer
        Get
            Return mHeight

        End Get
        Set(ByVal value As Integer)


            mHeight = Value
        End Set
    End Property


    Public Property Text() As String
        Get
            Return mText
        End Get
        Set(ByVal value As String)
            mText = value

        End Set
    End Property


    Public Property Visible() As Boolean
        Get
            Return mVisible
        End Get
        Set(ByVal value As Boolean)
            mVisible = value
        End Set
    End Property


    ''' <summary>
    ''' Uses the parent group's width, so a row must be added through RowCollection before it is
    ''' hit-tested.
    ''' </summary>
    Friend Function Bounds() As Rectangle
        Return New Rectangle(0, Me.Top, Parent.Width, Me.mHeight)
    End Function

    ''' <summary>
    ''' Builds a rounded rectangle from four 90-degree arcs of a 6-pixel ellipse, going clockwise
    ''' from the top-left corner. Width and height shrink by 1 so a drawn outline stays inside rect.
    ''' </summary>
    Protected Function GetPath(ByVal rect As Rectangle) As System.Drawing.Drawing2D.GraphicsPath
        Dim graphicsPath As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath
        Const RADIUS = 6
        rect.Width -= 1
        rect.Height -= 1
        graphicsPath.AddArc(rect.X, rect.Y, RADIUS, RADIUS, 180, 90)
        graphicsPath.AddArc(rect.Right - (RADIUS), rect.Y, RADIUS, RADIUS, -90, 90)
        graphicsPath.AddArc(rect.Right - (RADIUS), rect.Bottom - (RADIUS), RADIUS, RADIUS, 0, 90)
        graphicsPath.AddArc(rect.X, rect.Bottom - (RADIUS), RADIUS, RADIUS, 90, 90)
        graphicsPath.CloseFigure()
        Return graphicsPath
    End Function

    Public Overridable Sub Draw(ByVal e As PaintEventArgs)
        Dim r As Rectangle = Parent.Bounds
        Dim myTag As String = Tag

        Dim mRow As Row = Me

        r = Bounds()
        r.Width -= 6
        r.Height -= 1
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class


Public Class RowGreen
    Inherits Row
    Public Statistics As String

    Public Overrides Sub Draw(ByVal e As PaintEventArgs)

        Dim r As Rectangle
        Dim myTag As String = Tag

        Dim mRow As Row = Me


        Dim statisticsWidth As Integer
        Dim graphicsPath As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath
        Dim myGreenBrush As New SolidBrush(Color.FromArgb(64, 128, 78))

        Dim y As Integer

        ' The Using block disposes the path and pen as soon as the 15 by 8 badge at Top + 5 is
        ' filled and outlined.
        Using badgePath As System.Drawing.Drawing2D.GraphicsPath = GetPath(New Rectangle(0, mRow.Top + 5, 15, 8)), silverPen As New Pen(Color.Silver)
            e.Graphics.FillPath(Brushes.WhiteSmoke, badgePath)
            e.Graphics.DrawPath(silverPen, badgePath)
        End Using

        statisticsWidth = e.Graphics.MeasureString(Statistics, SystemFonts.DefaultFont).Width

        ' The green shape starts at the same point and is widened by the measured text width. A
        ' 20-pixel statistics string gives a 35-pixel rectangle, 34 after the 1-pixel shrink, with
        ' 7-pixel corner arcs.
        r = New Rectangle(0, mRow.Top + 5, statisticsWidth + 15, 8)
        r.Width -= 1
        r.Height -= 1
        graphicsPath.AddArc(r.X, r.Y, 7, 7, 180, 90)
        graphicsPath.AddArc(r.Right - (7), r.Y, 7, 7, -90, 90)
        graphicsPath.AddArc(r.Right - (7), r.Bottom - (7), 7, 7, 0, 90)
        graphicsPath.AddArc(r.X, r.Bottom - (7), 7, 7, 90, 90)
        graphicsPath.CloseFigure()

        e.Graphics.FillPath(myGreenBrush, graphicsPath)


        ' The text goes at x = statistics width + 4, 15 pixels below the row top, using the shared
        ' Style font and format.
        e.Graphics.DrawString(Statistics, Style.FontSystemFontTitle, Brushes.White, statisticsWidth + 4, Top + 15, Style.gDIstringFormat)

        graphicsPath.Dispose()
        myGreenBrush.Dispose()

    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

#End Region

End Class


Public Class RowCollection
    Inherits EventList(Of Row)

    Friend Parent As RowGroup

    ''' <summary>
    ''' The parent group is assigned before the row enters the list, so the row's Bounds can reach
    ''' it; Insert does the same.
    ''' </summary>
    Public Shadows Sub Add(ByVal item As Row)
        item.Parent = Parent
        MyBase.Add(item)
    End Sub

    Public Shadows Sub Insert(ByVal index As Integer, ByVal item As Row)
        item.Parent = Parent
        MyBase.Insert(index, item)
    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Each row is disposed before the list is cleared, so the collection owns its rows.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        For Each r As Row In Me
            r.Dispose()
        Next

        MyBase.Clear()
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class

Public Class RowGroup
    Implements IDisposable

    ''' <summary>
    ''' Pixels reserved at the top of every group for its header; rows start below them.
    ''' </summary>
    Private Const headerHeight = 19
    Private mParent As GroupControl
    Friend mVisible As Boolean
    Protected WithEvents mRows As New RowCollection

    Public Sub New(ByVal text As String)
        mRows.Parent = Me
        Me.Text = text
    End Sub

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Property Parent() As GroupControl
        Get
            Return mParent
        End Get
        Friend Set(ByVal value As GroupControl)
            mParent = value
        End Set
    End Property

    Public Property Visible() As Boolean
        Get
            Return mVisible
        End Get
        Set(ByVal value As Boolean)

            ' Unlike Row.Visible, a change here also asks the owning control for a new layout when
            ' the group is attached.
            mVisible = value

            If (Parent IsNot Nothing) Then
                Parent.InvalidateLayout()
            End If
        End Set
    End Property


    Public ReadOnly Property Height() As Integer
        Get
            Return mHeight
        End Get
    End Property
    Private mHeight As Integer
    Public Width, Left, Top As Integer


    Public ReadOnly Property Rows() As RowCollection
        Get
            Return mRows
        End Get
    End Property

    ''' <summary>
    ''' Height is the header plus each visible row's top margin, height and bottom margin, and a
    ''' hidden group keeps only 2 pixels. Two visible rows 20 high with 2-pixel margins give 19 + 24
    ''' + 24 = 67.
    ''' </summary>
    Friend Sub Measure()

        mHeight = headerHeight

        For Each r As Row In Rows
            If (r.Visible) Then
                r.mHeight = r.Height
                mHeight += r.Margin.Top + r.Height + r.Margin.Bottom
            End If
        Next

        If Not Visible Then
            mHeight = 2
        End If
    End Sub

    Friend Sub Arrange()
        ' Rows are placed from just below the header with the same step as Measure, so the last
        ' visible row ends at the group's measured bottom. Hidden rows keep their old Top.
        Dim top As Integer = Me.Top + headerHeight

        For Each r As Row In Rows
            If (r.Visible) Then
                r.Top = top
                top += r.Margin.Top + r.Height + r.Margin.Bottom
            End If
        Next
    End Sub

    Friend Function Bounds() As Rectangle
        Return New Rectangle(Left, Top, Width, mHeight)
    End Function

    Public Text As String

    Public TextColor As Color
    Protected backgroundImage As Bitmap
    Protected backgroundImageWidth As Integer

    Protected backgroundImageHeight As Integer
    Public Overridable Sub Draw(ByVal e As PaintEventArgs)

    End Sub

    Private Sub mRows_ListChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Needs the group to be attached, because Parent is Nothing until RowGroupCollection.Add
        ' sets it.
        Parent.InvalidateLayout()
    End Sub

    ''' <summary>
    ''' This base version adds nothing and returns Nothing; RowGroupGreen overrides it to create
    ''' rows.
    ''' </summary>
    Public Overridable Function AddRow(ByVal text As String, Optional ByVal tag As String = Nothing, Optional ByVal tagObject As Object = Nothing) As Row
        Return Nothing
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' disposedValue keeps a repeated Dispose from disposing the rows a second time.
        If Not Me.disposedValue Then
            If disposing Then
                mRows.Dispose()

            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region


End Class

Public Class RowGroupGreen
    Inherits RowGroup

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal text As String)
        MyBase.New(text)
        MyBase.TextColor = Nothing


    End Sub


    ''' <summary>
    ''' Creates a plain visible Row; Rows.Add links it to this group.
    ''' </summary>
    Public Overrides Function AddRow(ByVal text As String, Optional ByVal tag As String = Nothing, Optional ByVal tagObject As Object = Nothing) As Row
        Dim r As Row = New Row(), isVisible As Boolean = True

        r.Text = text

        r.Tag = tag
        r.TagObject = tagObject

        r.mVisible = isVisible

        Rows.Add(r)

        Return r
    End Function

    ''' <summary>
    ''' Works like AddRow but creates a RowGreen, whose Draw shows the statistics string on a green
    ''' badge.
    ''' </summary>
    Public Function AddRowStatistics(ByVal text As String, ByVal statistics As String, Optional ByVal tag As String = Nothing, Optional ByVal tagObject As Object = Nothing) As Row
        Dim r As RowGreen = New RowGreen(), isVisible As Boolean = True

        r.Statistics = statistics
        r.Text = text
        r.Tag = tag
        r.TagObject = tagObject
        r.mVisible = isVisible

        Rows.Add(r)

        Return r
    End Function


End Class

Public Class RowGroupCollection
    Inherits EventList(Of RowGroup)

    Friend Parent As GroupControl

    ''' <summary>
    ''' Sets the group's Parent to the owning control before adding it. Visible and the row-change
    ''' handler rely on this to reach InvalidateLayout.
    ''' </summary>
    Public Shadows Sub Add(ByVal item As RowGroup)
        item.Parent = Parent
        MyBase.Add(item)
    End Sub

    ''' <summary>
    ''' Disposes every group, and through it each group's rows, before clearing the list.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        For Each r As RowGroup In Me
            r.Dispose()
        Next

        MyBase.Clear()
        MyBase.Dispose(disposing)
    End Sub

End Class
