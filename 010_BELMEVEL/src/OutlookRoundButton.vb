' A round Windows Forms button subclass that keeps the same drawing settings as the rectangular
' button: part alphas, overall transparency, an alpha-blend animation switch and step, a focus
' colour and a layout value. A private enum names only three visual states, Normal, Hover and
' Pressed, with no Selected state. A Previous flag property and the state field sit alongside
' these settings.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class OutlookRoundButton
    Inherits Button

#Region "Private Enums"
    Private Enum ButtonState
        Normal
        Hover
        Pressed
    End Enum
#End Region

#Region "Private Variables"
    Private state As ButtonState
    Private mPrevious As Boolean

#End Region

#Region "Public Properties"
    Public Property Previous() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
#End Region

#Region "Private Event Handlers"
    Private Sub OutlookRoundButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub OutlookRoundButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OutlookRoundButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OutlookRoundButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub OutlookRoundButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub
#End Region
#Region "Look settings"
    ' How the button is drawn (alpha of its parts, blend animation, focus frame); stored for the
    ' button's painting.
    Public Property UpperColorAlpha As Byte = 100
    ''' <summary>
    ''' As Byte, every alpha stays within 0 through 255. Transparency and both frame pens default to
    ''' 255, while the mouse-over colour alphas default to 0.
    ''' </summary>
    Public Property Transparency As Byte = 255
    Public Property MouseOverUpperColorAlpha As Byte
    Public Property MouseOverInterColorAlpha As Byte
    Public Property MouseOverFramePenAlpha As Byte = 255
    Public Property FramePenAlpha As Byte = 255
    Public Property AlphaBlendAnimationEnabled As Boolean
    ''' <summary>
    ''' Without an initializer this step is 0, and animation is off until the flag is set.
    ''' </summary>
    Public Property AlphaBlendAnimationStep As Integer
    Public Property FocusColor As Color = Color.Black
    Public Property ControlLayout As OutlookControlForm.ControlLayoutList
#End Region

End Class
