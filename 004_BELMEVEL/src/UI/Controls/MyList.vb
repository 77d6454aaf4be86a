' Owner-drawn scrollable list whose rows are IRow objects held in an IRowCollection, not child
' controls. Adding, removing or changing a row restacks the rows top to bottom and resizes the
' scroll area. While a BeginUpdate/EndUpdate batch is open that work waits, and EndUpdate does it
' once. Painting walks the rows in order and asks each visible row that overlaps VisibleRectangle
' to draw itself at its Top. Mouse moves map the pointer to a row index to toggle Highlight, and
' Tab moves a focus index among visible tab-stop rows. Layout, hit-testing and drawing cast every
' row to BaseRow.
Imports BELMEVEL.Components.Controls

Namespace UI.Controls

Public Class MyList
    Inherits ControllableScrollableControl

    Public Event LinkClicked As LinkClickedEventHandler
    ''' <summary>
    ''' Index of the row last seen under the pointer. It starts at 0, and it equals Items.Count when
    ''' the pointer was below every row.
    ''' </summary>
    Private mHoverIndex As Integer
    Private mFocus As Boolean
    Private mHover As Boolean
    Private iSelectIndex As Integer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Public Sub New()
        Me.BackColor = Color.White
        Me.Cursor = Cursors.Hand
        mIRowCollection = New IRowCollection

    End Sub

    Private mMaxItemWidth As Integer

    Public Property MaxItemWidth() As Integer
        Get
            Return mMaxItemWidth
        End Get
        Set(ByVal Value As Integer)
            ' An unchanged width returns at once, skipping the rescale, relayout and repaint.
            If Value = mMaxItemWidth Then
                Return
            End If

            Dim iOld As Integer = mMaxItemWidth
            mMaxItemWidth = Value
            SuspendLayout()

            For Each row As IRow In mIRowCollection
                ' Each height is scaled by old width over new width and rounded with CInt, so
                ' going from 200 to 400 turns a 30-pixel row into 15. With an old width of 0 there
                ' is no earlier width to scale from, so heights stay as they are.
                If iOld <> 0 Then row.Height = CInt(row.Height * iOld / Value)
            Next

            ResumeLayout()
            PerformLayout()
            Invalidate()
        End Set
    End Property

    Private Function IsUpdating() As Boolean
        Return mBeginUpdate
    End Function

    Public Sub BeginUpdate()
        ' This is a plain flag, not a count: one EndUpdate ends the batch however many BeginUpdate
        ' calls came before it.
        mBeginUpdate = True

    End Sub

    Public Sub EndUpdate()
        mBeginUpdate = False
        ' LayoutRows calls UpdateScollbar only when rows exist, so the explicit call that follows
        ' also sizes the scroll area of an empty list.
        LayoutRows()
        UpdateScollbar()
        PerformLayout()
        Invalidate()
    End Sub

    Private mBeginUpdate As Boolean

    Private WithEvents mIRowCollection As IRowCollection

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Items() As IRowCollection
        Get
            Return mIRowCollection
        End Get
    End Property

    Private Sub mIRowCollection_ControlAdded(ByVal sender As Object, ByVal e As RowEventArgs) Handles mIRowCollection.ControlAdded
        ' Only BaseRow rows get focus handlers and trigger a relayout here, while ControlChanged
        ' relays out for any row.
        If TypeOf e.Row Is BaseRow Then
            AddHandler e.Row.GotFocus, AddressOf ItemRow_GotFocus
            AddHandler e.Row.LostFocus, AddressOf ItemRow_LostFocus

            If IsUpdating() = False Then
                LayoutRows()
                UpdateScollbar()
            End If
        End If
    End Sub

    Private Sub mIRowCollection_ControlChanged(ByVal sender As Object, ByVal e As RowEventArgs) Handles mIRowCollection.ControlChanged
        If IsUpdating() = False Then
            LayoutRows()
            UpdateScollbar()
        End If
    End Sub

    Private Sub mIRowCollection_ControlRemoved(ByVal sender As Object, ByVal e As RowEventArgs) Handles mIRowCollection.ControlRemoved
        If TypeOf e.Row Is BaseRow Then
            RemoveHandler e.Row.GotFocus, AddressOf ItemRow_GotFocus
            RemoveHandler e.Row.LostFocus, AddressOf ItemRow_LostFocus

            If IsUpdating() = False Then
                LayoutRows()
                UpdateScollbar()
            End If

        End If
    End Sub

    Private Sub ItemRow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub ItemRow_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub MyList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        mHover = True
        Dim row As IRow = Nothing
        ' GetRowIndexFromPoint returns -1 above the content, the index of the row under the
        ' pointer, or Count when no visible row is hit; only a real index yields a row to
        ' highlight.
        Dim iIndex As Integer = Me.GetRowIndexFromPoint(e.Location)
        If iIndex >= 0 AndAlso iIndex < mIRowCollection.Count Then
            row = InternalGetRow(iIndex)
        End If
        If Not row Is Nothing Then
            row.Highlight = True
            ' Only the strip of the highlighted row is invalidated, placed at its Top converted to
            ' an integer, rather than the whole list.
            Me.Invalidate(New Rectangle(0, CInt(row.Top), Me.Width, row.Height))
        End If
        Dim oldIndex As Integer = mHoverIndex
        mHoverIndex = Me.GetRowIndexFromPoint(e.Location)
        ' The previous row is cleared only when the pointer reached a different index and the old
        ' index is in range. Moving from row 2 to row 3 highlights row 3 and then clears row 2.
        If oldIndex <> mHoverIndex AndAlso oldIndex >= 0 AndAlso oldIndex < mIRowCollection.Count Then
            row = mIRowCollection(oldIndex)
            row.Highlight = False
            Me.Invalidate(New Rectangle(0, CInt(row.Top), Me.Width, row.Height))

        End If

    End Sub

    Private Sub ItemRow_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        mFocus = True
        Me.Invalidate()
    End Sub
    Private Sub ItemRow_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        mFocus = False
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' While an update batch is open only the base paint runs, so rows are not drawn half
        ' built.
        If mBeginUpdate Then
            MyBase.OnPaint(e)
            Return
        End If

        DrawBackground(e)
        DrawItems(e)

    End Sub

    Private Sub DrawBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

        If mIRowCollection.Count = 0 Then
            Return
        End If

        e.Graphics.DrawRectangle(SystemPens.ControlDark, Me.VisibleRectangle.X, Me.VisibleRectangle.Y, Me.VisibleRectangle.Width - 1, Me.VisibleRectangle.Height - 1)

    End Sub
    Private Sub DrawItems(ByVal e As System.Windows.Forms.PaintEventArgs, Optional ByVal startIndex As Integer = -1)

        Dim iRowIndex As Integer
        If startIndex = -1 Then
            iRowIndex = 0
        Else
            iRowIndex = startIndex
        End If


        While iRowIndex < mIRowCollection.Count

            Dim row As IRow = mIRowCollection(iRowIndex)
            If row.Visible = True Then
                ' LayoutRows stacks rows in collection order, so the first visible row that starts
                ' below the view ends the loop; every later row lies lower still.
                If row.Top > Me.VisibleRectangle.Bottom Then
                    Return
                End If

                ' A row is drawn when its bottom edge reaches past the top of the view. With the
                ' view at 100 to 300, a row at Top 80 with Height 30 ends at 110 and is drawn.
                If row.Top + row.Height > Me.VisibleRectangle.Top Then
                    'only paint when item is visible
                    Dim iWidth As Integer = GetItemWidth()

                    Dim rect As Rectangle
                    rect = New Rectangle(Me.VisibleRectangle.X, CInt(row.Top), iWidth, row.Height)
                    ' A row that is not a BaseRow makes DirectCast throw InvalidCastException
                    ' here.
                    DirectCast(row, BaseRow).Draw(e, rect)

                End If
            End If
            iRowIndex += 1
        End While

    End Sub

    Private Sub ItemRow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub ItemRow_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
        MyBase.Select(directed, forward)
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Only Tab, with or without modifier keys, is handled here; every other key goes to the
        ' base class.
        If ((keyData And System.Windows.Forms.Keys.KeyCode) = System.Windows.Forms.Keys.Tab) Then
            Dim index As Integer
            Dim row As BaseRow

            If ((keyData And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.None) Then

                If ((GetTabStopIndexJustReturn()) < 0) Then
                    GetTabStopIndex()

                Else
                    Dim iRowIndex As Integer
                    iRowIndex = 0

                    While iRowIndex < mIRowCollection.Count

                        ' Every row, hidden or not, gets the pointer position and recalculates its
                        ' layout, using a Graphics from CreateGraphics that Using disposes on each
                        ' pass.
                        row = DirectCast(InternalGetRow(iRowIndex), BaseRow)
                        Dim mousePos As Drawing.Point = Me.PointToClient(MousePosition)
                        ' MousePosition is converted to client coordinates, then to content
                        ' coordinates relative to the row's Top. Top is text and is
                        ' converted implicitly here.
                        mousePos.Offset(0, GetVScrollBarVal() - 1 * row.Top)
                        row.MousePosition = mousePos


                        Using g As Graphics = Me.CreateGraphics()
                            row.CalculateLayout(g)
                        End Using


                        GetTabStopIndexJustReturn()
                        iRowIndex += 1
                    End While

                End If
                ' Both forward branches end here, and this call moves focus on to the next
                ' tab-stop row.
                GetTabStopIndex()

            Else

                ' Every GetTabStopIndex call with default arguments moves focus one tab stop
                ' forward, so each call in this branch shifts focus, the call in this condition
                ' included.
                If ((GetTabStopIndex()) < GetTabStopCount()) Then
                    ' Go to previous row.

                    ' Shift-Tab

                    index = ((GetTabStopIndex() + (GetTabStopCount() - 1)) Mod (GetTabStopCount()))
                    row = DirectCast(InternalGetRow(GetTabStopIndex()), BaseRow)

                    Dim iRowIndex As Integer = 0

                    While iRowIndex < mIRowCollection.Count
                        ' Give the items opportunity to know what state their in so we can tell which one has
                        ' focus.
                        row = DirectCast(InternalGetRow(iRowIndex), BaseRow)
                        Dim mousePos As Drawing.Point = Me.PointToClient(MousePosition)
                        mousePos.Offset(0, GetVScrollBarVal() - 1 * row.Top)
                        row.MousePosition = mousePos


                        Using g As Graphics = Me.CreateGraphics()
                            row.CalculateLayout(g)
                        End Using
                        ' This is called so our items on this tabstop can update focus since only one control in the 
                        ' host can have focus at a time unlike Windows Forms which allow us to have focus on 
                        ' the host and have focus inside at the same time.
                        GetTabStopIndex()

                        ' This has to be done can't just call GetTabStopIndex when you hit the tab.
                        iRowIndex = (iRowIndex + 1)
                    End While

                Else
                    If (mIRowCollection.Count > 0) Then
                        ' bFromStart makes the search begin at -1, so the bNext=False shortcut
                        ' does not apply and focus lands on the first tab-stop row.
                        Me.GetTabStopIndex(False, True)
                    End If

                End If


            End If

            ' Returning True marks Tab as handled, so the form does not move focus to another
            ' control.
            Return True

        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Private Function InternalGetRow(ByVal index As Integer) As IRow
        Return mIRowCollection(index)
    End Function

    Private Function GetRowIndexFromPoint(ByVal pt As Point) As Integer

        ' Adding the scroll value turns the client Y into a content Y that can be compared with
        ' the rows' Tops.
        Dim Y As Integer = pt.Y + GetVScrollBarVal()
        If Y < 0 Then
            Return -1
        End If


        Dim iRowIndex As Integer = 0
        While iRowIndex < mIRowCollection.Count

            Dim row As BaseRow = DirectCast(InternalGetRow(iRowIndex), BaseRow)

            If row.Visible = True Then
                If row.Top > Y Then
                    Exit While
                End If


                If row.Top + row.Height > Y Then
                    Return iRowIndex
                End If
            End If
            iRowIndex += 1
        End While

        ' Count, not -1, marks a point below the last row or in a gap. With rows at Top 2 and Top
        ' 22, each 20 high, Y 30 gives 1 and Y 50 gives 2.
        Return mIRowCollection.Count

    End Function

    Private Function GetFirstSelectableRowIndex() As Integer

        ' Returns the first visible tab-stop row that overlaps the view, or -1 when none does; a
        ' row starting below the view ends the search early.
        Dim iRowIndex As Integer = 0
        While iRowIndex < mIRowCollection.Count

            Dim row As BaseRow = DirectCast(InternalGetRow(iRowIndex), BaseRow)

            If row.TabStop AndAlso row.Visible = True Then
                If row.Top > Me.VisibleRectangle.Bottom Then
                    Exit While
                End If


                If row.Top + row.Height > Me.VisibleRectangle.Top Then
                    Return iRowIndex
                End If
            End If
            iRowIndex += 1
        End While

        Return -1

    End Function

    ''' <summary>
    ''' Bumped around each change of a row's text; RowText holds the text last set.
    ''' </summary>
    Friend Writers As Integer
    Friend RowText As String

    ''' <summary>
    ''' This is a collection index, not a position among the tab stops; -1 means that no row has
    ''' focus.
    ''' </summary>
    Private mTabStopIndex As Integer = -1

    Private Function GetItemWidth() As Integer
        Return Me.VisibleRectangle.Width - 1
    End Function

    ''' <summary>
    ''' Number of visible rows that are tab stops.
    ''' </summary>
    Private Function GetTabStopCount() As Integer
        Dim count As Integer
        For Each row As IRow In mIRowCollection
            If row.TabStop AndAlso row.Visible Then count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' The index of the row holding the focus, or -1 when none does.
    ''' </summary>
    Private Function GetTabStopIndexJustReturn() As Integer
        Return mTabStopIndex
    End Function

    ''' <summary>
    ''' Moves the focus to the next tab-stop row (or the first, with bFromStart), wrapping at the
    ''' end, and returns its index; -1 when no row is a tab stop.
    ''' </summary>
    Private Function GetTabStopIndex(Optional ByVal bNext As Boolean = True, Optional ByVal bFromStart As Boolean = False) As Integer
        If GetTabStopCount() = 0 Then
            mTabStopIndex = -1
            Return mTabStopIndex
        End If
        Dim index As Integer = If(bFromStart OrElse mTabStopIndex < 0, -1, mTabStopIndex)
        ' When bNext is False and a row already has focus, the current index is returned and focus
        ' stays where it is.
        If Not bNext AndAlso index >= 0 Then Return index
        Do
            ' The loop always ends, because at least one visible tab stop exists. With tab stops
            ' at 1 and 3 out of 5 rows and focus on 3, the search tries 4 and 0 and then stops at
            ' 1.
            index = (index + 1) Mod mIRowCollection.Count
        Loop Until mIRowCollection(index).TabStop AndAlso mIRowCollection(index).Visible
        ' The stored index is range-checked because removing rows from the collection does not
        ' adjust it.
        If mTabStopIndex >= 0 AndAlso mTabStopIndex < mIRowCollection.Count Then mIRowCollection(mTabStopIndex).HasFocus = False
        mTabStopIndex = index
        mIRowCollection(index).HasFocus = True
        Invalidate()
        Return mTabStopIndex
    End Function

    Private Function GetLastSelectableRowIndex() As Integer
        Return -1
    End Function

    Private Function LayoutRows() As Integer

        ' Rows are stacked from a top margin of 2, and hidden rows keep their old Top and take no
        ' space. Heights of 20, 30 (hidden) and 25 give Tops of 2, unchanged and 22.
        Dim dRowCurrentTop As Double = 2

        Dim iRowIndex As Integer = 0
        While iRowIndex < mIRowCollection.Count


            Dim row As BaseRow = DirectCast(InternalGetRow(iRowIndex), BaseRow)

            If row.Visible Then
                row.Top = CStr((dRowCurrentTop))


                dRowCurrentTop += row.Height

            End If
            iRowIndex += 1
        End While
        If Not mIRowCollection Is Nothing AndAlso mIRowCollection.Count Then
            UpdateScollbar()

            If Not GetLastSelectableRowIndex() >= 0 Then
                ' Returns the last row's Top as an integer, even when that row is hidden and still
                ' holds an old Top.
                Return CInt((DirectCast(mIRowCollection(mIRowCollection.Count - 1), BaseRow).Top))
            End If


        End If
        Return 0
    End Function

    ''' <summary>
    ''' The scroll height is the last row's Top plus its Height, or 200 when the list is empty,
    ''' divided by Zoom. A bottom of 422 at Zoom 2 gives 211.
    ''' </summary>
    Private Sub UpdateScollbar()

        Dim worldSize As Size = Me.Size
        Dim dConversionRatio As Double = MyBase.Zoom

        worldSize.Height = 200
        Dim i As Integer
        If Not mIRowCollection Is Nothing Then
            If mIRowCollection.Count > 0 Then
                i = CInt(DirectCast(mIRowCollection(mIRowCollection.Count - 1), BaseRow).Top) + DirectCast(mIRowCollection(mIRowCollection.Count - 1), BaseRow).Height
                worldSize.Height = i
            End If
        End If

        ' Width is divided by Zoom as well, so a list 300 pixels wide at Zoom 2 gets a scroll
        ' width of 150.
        worldSize = New Size(CInt((worldSize.Width / dConversionRatio)), CInt((worldSize.Height / dConversionRatio)))

        MyBase.VerticalLineControlInPixels = 10

        MyBase.AutoScrollMinSize = worldSize
        ' Every call scrolls back to the top, so each relayout, resize or EndUpdate resets the
        ' scroll position.
        MyBase.AutoScrollPosition = New Point(0, 0)

    End Sub

    Private Sub MyList_Scroll(ByVal sender As Object, ByVal e As ControllableScrollEventArgs) Handles MyBase.Scroll

    End Sub

    Private Sub MyList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        UpdateScollbar()
    End Sub

    ''' <summary>
    ''' Because it is nested in MyList, this is a different type from ItemRow's delegate of the same
    ''' name, and it carries RowClickedEventArgs.
    ''' </summary>
    Public Delegate Sub LinkClickedEventHandler(ByVal sender As Object, ByVal e As RowClickedEventArgs)

End Class

End Namespace
