' Supplies bordered WinForms containers and a hover-styled label. BorderLabel draws a
' single-colour solid border from its Paint handler. The two panel classes draw a flat 3D frame on
' the sides chosen by BorderSides, defaulting to all four. NoTabstopLinkLabel derives from Label
' rather than LinkLabel, so it gets no keyboard focus. It mimics a link by swapping font, cursor
' and colour as the mouse enters and leaves.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports DRADEREL


#Region " Controls - BorderLabel"

Public Class BorderLabel
    Inherits Label

    Private mBorderColor As Color

    Public Sub New()
        AddHandler Me.Paint, AddressOf BorderLabel_Paint
    End Sub

    <Category("Appearance")> _
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value As Color)
            mBorderColor = Value
        End Set
    End Property

    Private Sub BorderLabel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Drawn over the label's client area on every paint, so the border shares space with the
        ' text rather than sitting outside it.
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, mBorderColor, ButtonBorderStyle.Solid)
    End Sub

End Class

#End Region

#Region " Controls - BorderPanel"

Public Class BorderPanel
    Inherits Panel

    Private mBorderColor As Color
    Private mBorders As Border3DSide

    <Category("Appearance")> _
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value As Color)
            mBorderColor = Value
        End Set
    End Property

    <Description("The sides of the panel that will have a border.")> _
    <Category("Appearance")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property BorderSides() As Border3DSide
        Get
            Return mBorders
        End Get
        Set(ByVal Value As Border3DSide)
            mBorders = Value
        End Set
    End Property

    Private Sub BorderLabel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Only the sides in mBorders are framed; setting BorderSides does not invalidate the
        ' panel, so a change shows on the next repaint.
        ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle, Border3DStyle.Flat, mBorders)
    End Sub

    Public Sub New()
        ' The defaults are applied before the Paint handler is attached, and KeyColor comes from
        ' an imported module.
        Me.BorderSides = Border3DSide.All
        Me.BorderColor = KeyColor
        AddHandler Me.Paint, AddressOf BorderLabel_Paint
    End Sub

End Class

#End Region

#Region " Controls - FlowLayoutBorderPanel"

Public Class FlowLayoutBorderPanel
    Inherits FlowLayoutPanel

    Private mBorderColor As Color
    Private mBorders As Border3DSide

    <Category("Appearance")> _
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value As Color)
            mBorderColor = Value
        End Set
    End Property

    <Description("The sides of the panel that will have a border.")> _
    <Category("Appearance")> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property BorderSides() As Border3DSide
        Get
            Return mBorders
        End Get
        Set(ByVal Value As Border3DSide)
            mBorders = Value
        End Set
    End Property

    Private Sub BorderLabel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle, Border3DStyle.Flat, mBorders)
    End Sub

    Public Sub New()
        Me.BorderSides = Border3DSide.All
        Me.BorderColor = KeyColor
        AddHandler Me.Paint, AddressOf BorderLabel_Paint
    End Sub

End Class

#End Region

#Region "Class - LinkLabel - Implements its own style of link label. It does not give tab stop to keyboard users."
Public Class NoTabstopLinkLabel
    Inherits Label

    Private bMouseHover As Boolean
    Private clrForeColor As Color
    Private mOwnFont As Font

    Private mLinkColor As Color
    Public Property LinkColor() As Color
        Get
            Return mLinkColor
        End Get
        Set(ByVal Value As Color)
            mLinkColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Hover behaviour is wired in the constructor, so every instance reacts without extra setup.
    ''' </summary>
    Public Sub New()
        AddHandler Me.MouseEnter, AddressOf NoTabstopLinkLabel_MouseEnter
        AddHandler Me.MouseLeave, AddressOf NoTabstopLinkLabel_MouseLeave
    End Sub

    Private Sub NoTabstopLinkLabel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        ' The underline test guards against re-entry, but it also means a label whose font is
        ' already underlined never changes on hover.
        If Me.Font.Underline = True Then Exit Sub

        bMouseHover = True

        Dim fntOld As Font = Me.Font
        ' The new font keeps only the Underline style, so a Bold 9pt label turns into Underline
        ' 9pt on hover and Regular 9pt on leave.
        Me.Font = New Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Underline)
        ' Only fonts this control created itself are disposed, so a font assigned from outside is
        ' left for its owner.
        If fntOld Is mOwnFont Then fntOld.Dispose()
        mOwnFont = Me.Font
        Me.Cursor = Cursors.Hand

        clrForeColor = Me.ForeColor
        ' An unset LinkColor leaves the text colour as it was; the colour saved just above is
        ' restored on leave.
        If Not mLinkColor.IsEmpty Then Me.ForeColor = mLinkColor

    End Sub

    Private Sub NoTabstopLinkLabel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Font.Underline = False Then Exit Sub

        bMouseHover = False

        Dim fntOld As Font = Me.Font
        Me.Font = New Font(Me.Font.FontFamily, Me.Font.Size, FontStyle.Regular)
        If fntOld Is mOwnFont Then fntOld.Dispose()
        mOwnFont = Me.Font
        Me.Cursor = Cursors.Arrow

        Me.ForeColor = clrForeColor

    End Sub

End Class
#End Region
