Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Skybound.VisualTips
Imports BELMEVEL.UI.Controls
Imports DORLEVIA


Namespace UI
Public Class BaseScreen
    Inherits System.Windows.Forms.Form

    Private m_Style As ENUM_COLORSCHEME
    Private m_ColorScheme As ENUM_COLORSCHEME
    Private m_Title As String
    Private m_TitleForeColor As Color
    Private m_LeftBarImage As Bitmap
    Private m_SideBarHidden As Boolean

    Public Event DropDownClick()
    ''' <summary>
    ''' The argument is the new state: True after showing, False after hiding.
    ''' </summary>
    Public Event SideBarToggle(ByVal bExpanded As Boolean)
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

    <Category("Behavior")> _
    Public Property ShowFolderToggleButton() As Boolean
        Get
            ' Reads False while the form or sidebar is not shown, even after being set True.
            Return (Me.ButtonToggleFolders.Visible)
        End Get
        Set(ByVal value As Boolean)
            Me.ButtonToggleFolders.Visible = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return (m_Title)
        End Get
        Set(ByVal value As String)
            m_Title = value
            ' The leading space pads the caption from the button edge; Title itself returns the
            ' value without it.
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

#Region " Functions "
    Public Function GetPopupLocation() As Point
        Dim p As Point
        ' Fixed point that does not follow the form size or the sidebar state.
        p.X = 155
        p.Y = 11


        GetPopupLocation = p
    End Function
#End Region


#Region " evHandlers "

    Private Sub BaseScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    Private Sub pnlLeftDate_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        pnlLeftDate.BackgroundImage = pnlLeftDate.BackgroundImage
    End Sub

    Private Sub pnlLeftDate_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        pnlLeftDate.Invalidate()
    End Sub

    Private Sub BaseScreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The form gets KeyDown only when KeyPreview is on or no child has focus.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' The sidebar state is kept in m_SideBarHidden; it starts shown, as laid out at design time.
    ''' </summary>
    Protected Sub ShowSideBar()
        'IF Side Bar is already visible exist the sub
        If Not m_SideBarHidden Then
            Return
        End If
        m_SideBarHidden = False

        Me.pnlSeparatorLine.Visible = True
        ' 191 matches the panel width set at design time.
        Me.pnlLeftContainer.Width = 191
        Me.ButtonTitle.Visible = True
        Me.pnlLeftContainer.Visible = True
        ' Raised after the layout has changed, so handlers see the final widths.
        RaiseEvent SideBarToggle(True)
    End Sub

    Protected Sub HideSideBar()
        'IF Side Bar is already hidden exist the sub
        If m_SideBarHidden Then
            Return
        End If
        m_SideBarHidden = True

        Me.pnlSeparatorLine.Visible = False
        ' Collapses the panel to the title button width.
        Me.pnlLeftContainer.Width = Me.ButtonTitle.Width
        Me.ButtonTitle.Visible = False
        Me.pnlLeftContainer.Visible = False
        RaiseEvent SideBarToggle(False)
    End Sub

    Protected Sub ToggleSidebar()
        If Not m_SideBarHidden Then 'visible
            HideSideBar()
        Else
            ShowSideBar()
        End If
    End Sub

    Private Sub ButtonToggleFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToggleFolders.Click
        ToggleSidebar()
    End Sub

    Private Sub ButtonTitle_AfterPaint(ByVal e As System.Windows.Forms.PaintEventArgs) Handles ButtonTitle.AfterPaint
        If Me.bDrawDropDownArrow = True Then

            ' Draws a 10x10 arrow 5px in from the right edge; with width 85 it spans x 70 to 80
            ' and y 9 to 19.
            System.Windows.Forms.ControlPaint.DrawComboButton(e.Graphics, New Rectangle(Me.ButtonTitle.Width - 15, 9, 10, 10), _
                System.Windows.Forms.ButtonState.Normal)
        End If

    End Sub

    Private Sub ButtonTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTitle.Click
        RaiseEvent DropDownClick()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        SafeClose(Me)
    End Sub


    Private Sub BaseScreen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ButtonTitle.Width = Me.pnlLeftContainer.Width
        ' Keeps the close button 4px from the right of pnlTitle; with 191 and 40 it sits at x 147.
        Me.ButtonClose.Left = Me.pnlTitle.Width - Me.ButtonClose.Width - 4

        'Left Bar Date Panel
        '    Hide Left bar date panel when left panel width is less than 100 px
        If (Me.pnlLeftContainer.Width <= 100) Then
            Me.pnlLeftDate.Visible = False
        Else
            Me.pnlLeftDate.Visible = True
        End If
    End Sub

    Private Sub pnlTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlTitle.Paint
    End Sub

#End Region

#Region " Visual Tips "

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

    ' For VisualTip colors
    Protected Sub SetVisualTipTheme(ByVal preset As Rendering.VisualTipOfficePreset)
        ' Applies the provider's built-in Office preset colours to every tip from this provider.
        Me.visualTipProviderBaseScreen.SetPreset( _
            Me.visualTipProviderBaseScreen.GetPreset(preset))
    End Sub

    Protected Sub SetVisualTip(ByVal ctl As Control, ByVal text As String, Optional ByVal hideFooter As Boolean = False)
        Dim visualTip As VisualTip = New VisualTip
        visualTip.Text = text
        ' The footer is shown unless the caller asks to hide it.
        visualTip.IsFooterVisible = Not hideFooter

        SetVisualTip(visualTip, ctl)
    End Sub

    Protected Sub SetVisualTip(ByVal visualTip As VisualTip, ByVal ctl As Control)
        ' A Nothing control is ignored, and assigning the tip the control already has is skipped.
        If (Not ctl Is Nothing) AndAlso Not Me.visualTipProviderBaseScreen.GetVisualTip(ctl) Is visualTip Then
            Me.visualTipProviderBaseScreen.SetVisualTip(ctl, visualTip)
            Me.visualTipProviderBaseScreen.SetShowVisualTip(ctl, True)
        End If
    End Sub

#End Region

End Class
End Namespace
