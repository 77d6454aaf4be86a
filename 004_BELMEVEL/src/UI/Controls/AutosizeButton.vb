' Button that paints its own face instead of the standard look. OnPaint fills a blue ellipse inset
' from the edges, draws a focus rectangle when the button is focused and focus cues are shown, and
' then raises AfterPaint with the same PaintEventArgs so handlers can draw on top. Moves, resizes,
' text changes, parent background image changes and mouse enter or leave each invalidate, so the
' face is redrawn after them. The three autosize properties are plain stored flags.
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace UI.Controls

    Public Class AutosizeButton
        Inherits Button

        Public Enum ControlState
            Normal
            Hover
            Pressed
            [Default]
            Disabled
        End Enum

        Public Event AfterPaint(ByVal e As PaintEventArgs)

        Private bMouseEnter As Boolean
        Private _state As ControlState
        Private _textOffset As Integer

        Private _Autosize As Boolean

        ''' <summary>
        ''' Shadows hides the inherited AutoSize, since Visual Basic names ignore case; code holding
        ''' the control as a Button or Control still reaches the base property, not this flag.
        ''' </summary>
        <DefaultValue(False)> _
        Public Shadows Property Autosize() As Boolean
            Get
                Return _Autosize
            End Get
            Set(ByVal value As Boolean)
                _Autosize = value
            End Set
        End Property

        ''' <summary>
        ''' Whether the width (AutosizeWidth) and height (AutosizeHeight) follow the text.
        ''' </summary>
        <DefaultValue(False)> _
        Public Property AutosizeWidth() As Boolean

        <DefaultValue(False)> _
        Public Property AutosizeHeight() As Boolean

        Protected Overrides Sub OnParentBackgroundImageChanged(ByVal e As EventArgs)
            MyBase.OnParentBackgroundImageChanged(e)

            Invalidate()
        End Sub

        Protected Overrides Sub OnMove(ByVal e As EventArgs)
            MyBase.OnMove(e)

            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)

            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)

            bMouseEnter = True

            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)

            bMouseEnter = False

            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

            Dim g As Graphics = e.Graphics

            Dim highlightBrush As New SolidBrush(Color.Blue)
            Dim rect2 As New RectangleF(New PointF(0.0F, 0.0F), MyBase.Size)
            ' Inflate by -6 pulls every side in by 6, so a 100 by 40 button gets an ellipse
            ' bounded at (6,6) with a size of 88 by 28.
            rect2.Inflate(-6.0F, -6.0F)
            g.FillEllipse(highlightBrush, rect2)
            highlightBrush.Dispose()

            ' Draw focus rectangle
            If (Me.Focused AndAlso Me.ShowFocusCues) Then
                Dim rect1 As Rectangle = MyBase.ClientRectangle
                ' Width and height are cut by one so that the right and bottom edges of the dotted
                ' rectangle fall on the last pixel inside the client area.
                rect1.Width = (rect1.Width - 1)
                rect1.Height = (rect1.Height - 1)
                ControlPaint.DrawFocusRectangle(g, rect1)
            End If

            ' Raised after the ellipse and the focus cue are drawn, so whatever handlers draw
            ' appears over them.
            RaiseEvent AfterPaint(e)

        End Sub

        ' Invalidate on change of text
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)

            Invalidate()
        End Sub

        Public Sub AutoSizeButton(ByVal sText As String)

        End Sub

    End Class
End Namespace
