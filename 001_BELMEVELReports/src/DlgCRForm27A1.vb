''' <summary>
''' Keeps a ParamTCS27B set of CustomizeProperty entries in step with the controls that GetControl
''' finds on TabControlExt2. The constructor stores the parameters and window ID and hides the page
''' layout. The Load handler fills the state and form-type combos, then pushes each stored value
''' into its control. UpdateControls pushes a replacement set the same way. UpdateReportParameters
''' pulls control state back into the held entries, which GetObjectToSerialize then returns.
''' Checkbox lists round-trip as Boolean text, combos as SelectedIndex text, and other controls as
''' Text.
''' </summary>
<Serializable()> _
Public Class DlgCRForm27A1
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' Shared by every method: UpdateReportParameters writes into these entries, and
    ''' GetObjectToSerialize returns this same object, so callers see the last pull.
    ''' </summary>
    Public DisplayOptions As ParamTCS27B
    Dim sWindowID As String
    Dim IsExistingData As Boolean
    Public Sub New(ByVal prop As ParamTCS27B, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Date_Tab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.DisplayOptions = prop
        sWindowID = strWindowID
        MyBase.ShowPageLayout(False)
    End Sub

#Region "Window ID: 3895"
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Dim cpt As CustomizeProperty
        ' The given object replaces the held one before the push, so later pulls and serialization
        ' use it. There is no Try here, so one bad value ends the loop with an exception.
        Me.DisplayOptions = CType(prop, ParamTCS27B)
        For Each cpt In Me.DisplayOptions
            Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
            If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked = CBool(cpt.Value)
            ElseIf TypeOf ctl Is Landevel.UI.XpComboBox _
            Or TypeOf ctl Is UI.Controls.TallyDateBlank _
            Or TypeOf ctl Is UI.Controls.AutoCompleteCombo Then
                ' The stored string is used as an index, e.g. a Value of "2" selects the third
                ' item.
                CType(ctl, Landevel.UI.XpComboBox).SelectedIndex = CType(cpt.Value, Integer)
            Else
                ctl.Text = cpt.Value
            End If
        Next
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        Dim cpt As CustomizeProperty
        For Each cpt In Me.DisplayOptions

            ' Each entry has its own Try, so a failed lookup or cast skips only that entry and
            ' keeps its old Value.
            Try
                Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
                If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                    ' CStr of a Boolean gives "True" or "False", and CBool in the push paths turns
                    ' that back into the same checked state.
                    cpt.Value = CStr(CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked)
                ElseIf TypeOf ctl Is UI.Controls.TallyDateBlank _
                Or TypeOf ctl Is UI.Controls.AutoCompleteCombo _
                Or TypeOf ctl Is Landevel.UI.XpComboBox Then
                    cpt.Value = CStr(CType(ctl, Landevel.UI.XpComboBox).SelectedIndex)
                Else
                    cpt.Value = ctl.Text
                End If
            Catch
            End Try
        Next
    End Sub
#End Region

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both combos are filled before values are pushed, so a restored SelectedIndex points at
        ' an item that already exists.
        FillStateCombo()
        FillFormTypeCombo()
        Dim cpt As CustomizeProperty
        For Each cpt In Me.DisplayOptions
            Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
            If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked = CBool(cpt.Value)
            ElseIf TypeOf ctl Is UI.Controls.TallyDateBlank Then
                CType(ctl, UI.Controls.TallyDateBlank).SelectedIndex = CInt(cpt.Value)
            ElseIf TypeOf ctl Is UI.Controls.AutoCompleteCombo Then
                CType(ctl, UI.Controls.AutoCompleteCombo).SelectedIndex = CInt(cpt.Value)
            Else
                ctl.Text = cpt.Value
            End If
        Next
    End Sub

    Private Sub FillStateCombo()
        Me.cmbState.MasterTableName = "StateMst"
    End Sub
    Private Sub FillFormTypeCombo()
        ' Splitting on the comma keeps the spaces, which gives "<<Select Type Of Form>> ", "
        ' Annual " and " Bi Annual". Index 0 is the prompt, so a stored index of 1 means Annual.
        Dim strText = "<<Select Type Of Form>> , Annual , Bi Annual"
        Dim strValue() As String = strText.Split(",")
        Me.cmbFormtype.Items.AddRange(strValue)
    End Sub

    Private Sub txtDateTill_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDateTill.Validating
        ' When the flag is set, leaving the field overwrites any typed date with 1 April of the
        ' year before the clock's year, e.g. a current year N gives "1-Apr-" followed by N-1.
        If IsExistingData Then
            Me.txtDateTill.DateValue = "1-Apr-" & DateTime.Now.AddYears(-1).Year.ToString
        End If
    End Sub


End Class
