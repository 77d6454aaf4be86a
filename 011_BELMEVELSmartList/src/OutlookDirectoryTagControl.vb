' A vertical column of 26 toggle-style check boxes, one per letter A to Z, built once in the
' constructor. Every click goes through Tag_Click, which resets the pressed state of all buttons
' and then raises ItemClick with the clicked letter. OverFlowMode maps straight onto the panel's
' WrapContents, while the glyph, scroll-button and tooltip properties are only stored.
Imports System.ComponentModel

''' <summary>
''' The letter index of an Outlook-style directory: one button per tag (A to Z); clicking one
''' raises ItemClick with its tag. In check-button mode the clicked button stays pressed.
''' </summary>
Public Class OutlookDirectoryTagControl
    Inherits FlowLayoutPanel
    Implements ISupportInitialize

    Public Enum GlyphShowMode
        None
        DropDownButton
    End Enum

    Public Enum ItemOverFlowMode
        Hide
        Wrap
    End Enum

    ''' <summary>
    ''' The tag of the clicked button.
    ''' </summary>
    Public Class ClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tag As String
        Public Sub New(ByVal tag As String)
            Me.Tag = tag
        End Sub
    End Class

    Public Event ItemClick(ByVal sender As Object, ByVal e As ClickEventArgs)

    Public Property OverFlowItemShowMode As GlyphShowMode
    Public Property ShowScrollButtons As Boolean
    Public Property ShowToolTip As Boolean
    Public Property UseCheckButtonMode As Boolean

    ''' <summary>
    ''' Hide sets WrapContents to False, so letters beyond the panel's height are cut off instead of
    ''' starting a new column.
    ''' </summary>
    Public Property OverFlowMode As ItemOverFlowMode
        Get
            Return If(WrapContents, ItemOverFlowMode.Wrap, ItemOverFlowMode.Hide)
        End Get
        Set(ByVal value As ItemOverFlowMode)
            WrapContents = (value = ItemOverFlowMode.Wrap)
        End Set
    End Property

    Public Sub New()
        FlowDirection = FlowDirection.TopDown
        ' AscW gives 65 for A and 90 for Z, so the loop makes 26 buttons, each with its letter as
        ' text.
        For c As Integer = AscW("A"c) To AscW("Z"c)
            Dim b As New CheckBox With {.Text = ChrW(c), .Appearance = Appearance.Button, .Width = 28, .Height = 22, .TextAlign = ContentAlignment.MiddleCenter}
            AddHandler b.Click, AddressOf Tag_Click
            Controls.Add(b)
        Next
    End Sub

    Private Sub Tag_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim clicked = DirectCast(sender, CheckBox)
        ' With check-button mode off, every button ends unchecked, undoing the toggle the check
        ' box made on its own click; with it on, only the clicked one stays pressed.
        For Each b As CheckBox In Controls
            b.Checked = UseCheckButtonMode AndAlso b Is clicked
        Next
        RaiseEvent ItemClick(Me, New ClickEventArgs(clicked.Text))
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class
