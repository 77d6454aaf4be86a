Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Xheo.Licensing
Imports BELMEVEL.UI.Controls
Imports DORLEVIA

Namespace UI
''' <summary>
''' Same title, close and Escape behaviour as BaseScreen, without the sidebar, under a license
''' provider.
''' </summary>
<LicenseProvider(GetType(ExtendedLicenseProvider))> _
Public Class BaseScreen2
    Inherits System.Windows.Forms.Form
    Private _license As License ' used by extended license provider

    Private m_Style As ENUM_COLORSCHEME
    Private m_ColorScheme As ENUM_COLORSCHEME
    Private m_Title As String
    Private m_TitleForeColor As Color

    Public Event DropDownClick()
    Private bDrawDropDownArrow As Boolean

#Region " Properties "
    <Category("Behavior")> _
    Public Property DrawDropDownArrow() As Boolean
        Get
            DrawDropDownArrow = Me.bDrawDropDownArrow
        End Get
        Set(ByVal Value As Boolean)
            Me.bDrawDropDownArrow = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property Title() As String
        Get
            Return (m_Title)
        End Get
        Set(ByVal value As String)
            m_Title = value
            ' The leading space pads the caption; Title returns the value without it.
            ButtonTitle.Text = " " & value
        End Set
    End Property

    Public Property Style() As ENUM_COLORSCHEME
        Get
            Return (m_Style)
        End Get
        Set(ByVal value As ENUM_COLORSCHEME)
            m_Style = value
        End Set
    End Property

#End Region


    Public Function GetPopupLocation() As Point
        Dim p As Point
        p.X = 155
        p.Y = 11

        GetPopupLocation = p
    End Function

#Region " evHandlers "

    Private Sub BaseScreen2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    Private Sub BaseScreen2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The form gets KeyDown only when KeyPreview is on or no child has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ButtonTitle_AfterPaint(ByVal e As System.Windows.Forms.PaintEventArgs) Handles ButtonTitle.AfterPaint
    End Sub

    Private Sub ButtonTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTitle.Click
        RaiseEvent DropDownClick()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Closes directly; FormClosing handlers can still cancel.
        Me.Close()
    End Sub


    Private Sub BaseScreen2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Uses the outer form width, borders included, not the client width.
        Me.ButtonTitle.Width = Me.Width
        ' Keeps the close button 2px in from the outer right edge; with Width 400 and a 30px
        ' button it sits at x 368.
        Me.ButtonClose.Left = Me.Width - Me.ButtonClose.Width - 2
    End Sub

    Private Sub pnlTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlTitle.Paint
    End Sub

#End Region

    ''' <summary>
    ''' Call to suspendLayout on the child controls.  This is help in root-level form designers (e.g. MDIForm) do a lot so to remove placeholder control since often VS
    ''' object-inspector will get horribly slow otherwise in the design window.  Also so control-trees of filters, screens, etc can be easily be inserted into a form from
    ''' code without more annoying visual effects (controls appearing, setting of size, hiding).
    ''' See similar function in GeneralControls.
    ''' </summary>
    Public Sub BeginUpdate()
        ' Each call must be matched by one EndUpdate, or layout stays suspended.
        Me.SuspendLayout()  ' Avoid (lot of) layouts when changing layers and all
    End Sub

    ''' <summary>
    ''' Within s single <code>SuspendLayout()<code> boundary, do all the <code>ResumeLayout(False)<code> needed in child-filter controls, then one <code>Me.ResumeLayout()<code>
    ''' on <code>Me<code> to resume layout to all the controls simultaneously
    ''' </summary>
    ''' <remarks>NOTE: Does not support nested boundaries, be careful to only call one time when an outer SuspendLayout/ResumeLayout boundary is intended.</remarks>
    Public Sub EndUpdate()
        Me.ResumeLayout()  ' End Avoid (lots of) layouts....
    End Sub

End Class
End Namespace
