Namespace Components.Controls
    ''' <summary>
    ''' A scrollable control whose scroll step (VerticalLineControlInPixels) and zoom the owner
    ''' sets; it raises Scroll with the new position.
    ''' </summary>
    Public Class ControllableScrollableControl
        Inherits System.Windows.Forms.ScrollableControl

        Public Shadows Event Scroll(ByVal sender As Object, ByVal e As ControllableScrollEventArgs)

        Private mZoom As Double = 1
        Private mVerticalLineControlInPixels As Integer = 1

        Public Sub New()
            Me.AutoScroll = True
            Me.SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Zoom() As Double
            Get
                Return mZoom
            End Get
            Set(ByVal value As Double)
                mZoom = value
                Invalidate()
            End Set
        End Property

        Public Property VerticalLineControlInPixels() As Integer
            Get
                Return mVerticalLineControlInPixels
            End Get
            Set(ByVal value As Integer)
                mVerticalLineControlInPixels = value
                VerticalScroll.SmallChange = value
            End Set
        End Property

        ''' <summary>
        ''' The part of the content the control shows, in content coordinates.
        ''' </summary>
        Public ReadOnly Property VisibleRectangle() As Rectangle
            Get
                Return New Rectangle(-AutoScrollPosition.X, -AutoScrollPosition.Y, ClientSize.Width, ClientSize.Height)
            End Get
        End Property

        ''' <summary>
        ''' How far the content is scrolled down, in pixels.
        ''' </summary>
        Protected Function GetVScrollBarVal() As Integer
            Return -AutoScrollPosition.Y
        End Function

        Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
            RaiseEvent Scroll(Me, New ControllableScrollEventArgs(AutoScrollPosition))
        End Sub
    End Class
End Namespace
