''' <summary>
''' Keeps layout settings for one Windows Forms container passed to the constructor: horizontal
''' padding and flags for auto-sizing the container's height and width, with LayoutContainer as the
''' entry point. As shown, the getters assign no result, so they return 0 or False.
''' </summary>
Public Class HorizontalFlowLayout
    Private mHorizontalPadding As Integer
    Private mContainerAutoSizeHeight As Boolean
    Private mContainerAutoSizeWidth As Boolean
    Private mContainer As System.Windows.Forms.Control

    Public Property HorizontalPadding() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property ContainerAutoSizeHeight() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ContainerAutoSizeWidth() As Boolean
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Sub New(ByVal container As System.Windows.Forms.Control)

    End Sub

    Public Sub LayoutContainer()

    End Sub
End Class
