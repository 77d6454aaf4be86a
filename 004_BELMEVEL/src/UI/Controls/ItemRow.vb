' Three controls for the UI. The first is a Syncfusion popup container that cancels every popup
' outside design mode and draws a line at a fixed size. ItemRow is a clickable control that tracks
' hover and focus and turns a click or an Enter key release into a single LinkClicked event.
' NewLinkLabel is a LinkLabel that turns off autosizing and otherwise defers to its base. ItemRow
' subscribes to its own events in its constructor, and its setters and state changes invalidate so
' that it repaints.
Namespace UI.Controls

Public Class MultiPagePopup
    Inherits Syncfusion.Windows.Forms.PopupControlContainer

    Dim img As Image

    Sub New()
    End Sub

    Private Sub MultiPagePopup_BeforePopup(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePopup
        If Me.DesignMode = False Then
            ' Outside design mode the popup is always cancelled, so at run time it never opens.
            e.Cancel = True
        End If
    End Sub

    Private Sub MultiPagePopup_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Width and Height are reset to 200 by 300 on every paint, which overrides any size set
        ' elsewhere.
        Me.Width = 200
        Me.Height = 300
        ' With that fixed size the arguments run from (0,199) to (0,299), a vertical stroke along
        ' the left edge.
        e.Graphics.DrawLine(SystemPens.Desktop, 0, Me.Width - 1, 0, Me.Height - 1)

    End Sub

    Private Sub MultiPagePopup_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Me.Capture = False
    End Sub

    Private Sub MultiPagePopup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Capture = True
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
    End Sub

End Class


''' <summary>
''' The designer shows Title as the default property, and double-clicking the control creates a
''' LinkClicked handler.
''' </summary>
<System.ComponentModel.DefaultProperty("Title"), System.ComponentModel.DefaultEvent("LinkClicked")> _
Public Class ItemRow
    Inherits System.Windows.Forms.Control

    Public Shared HighlightColor As System.Drawing.Color
    Public Shared ActiveLinkColor As System.Drawing.Color


    ''' <summary>
    ''' Runs once, before the first ItemRow is made or a shared field is read. Both colours are
    ''' public shared fields, so changing one affects every ItemRow.
    ''' </summary>
    Shared Sub New()
        HighlightColor = Color.FromArgb(&HC9, &HDF, &HF8)
        ActiveLinkColor = Color.FromArgb(&H5F, &HAA, &HDD)
    End Sub

    Public Sub New()

        Me.BackColor = System.Drawing.Color.White
        Me.Cursor = System.Windows.Forms.Cursors.Hand

        AddHandler GotFocus, AddressOf ItemRow_GotFocus
        AddHandler LostFocus, AddressOf ItemRow_LostFocus
        AddHandler MouseEnter, AddressOf ItemRow_MouseEnter
        AddHandler MouseLeave, AddressOf ItemRow_MouseLeave
        AddHandler Paint, AddressOf ItemRow_Paint
        AddHandler Click, AddressOf ItemRow_Click
        AddHandler KeyUp, AddressOf ItemRow_KeyUp


    End Sub

    Private mFocus As Boolean
    Private mHover As Boolean
    Public Event LinkClicked As LinkClickedEventHandler


    Private mStatistics As String
    Private mTitle As String

    <System.ComponentModel.Category("Appearance")> _
    Public Property Statistics() As String
        Get
            Return mStatistics
        End Get
        Set(ByVal Value As String)
            mStatistics = Value
            ' Each setter invalidates, so new title or statistics text is repainted without the
            ' caller asking.
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance")> _
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal Value As String)
            mTitle = Value
            Me.Invalidate()
        End Set
    End Property

    Private Sub ItemRow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        mHover = True
        Me.Invalidate()

    End Sub

    Private Sub ItemRow_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        mHover = False
        Me.Invalidate()
    End Sub

    Private Sub ItemRow_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
    Private Sub ItemRow_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        mFocus = True
        Me.Invalidate()
    End Sub
    Private Sub ItemRow_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        mFocus = False
        Me.Invalidate()
    End Sub

    Private Sub ItemRow_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' OnClick raises Click, which reaches ItemRow_Click, so both Enter and a mouse click
            ' end in one LinkClicked.
            OnClick(EventArgs.Empty)
        End If
    End Sub
    Private Sub ItemRow_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The event passes EventArgs.Empty, so handlers can tell the row only through sender.
        RaiseEvent LinkClicked(Me, EventArgs.Empty)
    End Sub


    Public Delegate Sub LinkClickedEventHandler(ByVal sender As Object, ByVal e As EventArgs)

End Class

Class NewLinkLabel
    Inherits System.Windows.Forms.LinkLabel

    Private bc As Color

    Protected Overloads Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overloads Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Sub New()
        AddHandler TextChanged, AddressOf NewLinkLabel_TextChanged
        ' With AutoSize off, the label keeps the size its container gives it instead of fitting
        ' its text.
        AutoSize = False
    End Sub

    Private Sub NewLinkLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class

End Namespace
