''' <summary>
''' Links a ParamFundFlow set of CustomizeProperty entries to the controls that GetControl finds on
''' TabControlExt2, with the page layout hidden. The Load handler and UpdateControls push stored
''' values into controls. UpdateReportParameters pulls them back into the same entries, and
''' GetObjectToSerialize returns that held object. Load only picks out checkbox lists and sets every
''' other control through Text. UpdateControls and the pull handle combo-like controls by
''' SelectedIndex instead.
''' </summary>
<Serializable()> _
Public Class DlgCRFundFlow
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamFundFlow
    ''' <summary>
    ''' Set at construction and read only by GetReportWindowID.
    ''' </summary>
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamFundFlow, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Date_Tab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.DisplayOptions = prop
        sWindowID = strWindowID
        ' Passes False to the base dialog so its page layout part is not shown for this report.
        MyBase.ShowPageLayout(False)
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cpt As CustomizeProperty
        For Each cpt In Me.DisplayOptions
            Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
            If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked = CBool(cpt.Value)
            Else
                ' On load, combos get the raw stored string as their Text. UpdateControls would
                ' set their SelectedIndex from the same string instead.
                ctl.Text = cpt.Value
            End If

        Next
    End Sub


#Region " Window ID's from 759 - 768 "

#Region "Window ID: 763"
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Dim cpt As CustomizeProperty
        ' The new parameters are swapped in first, so a later pull and serialization act on this
        ' object.
        Me.DisplayOptions = CType(prop, ParamFundFlow)
        For Each cpt In Me.DisplayOptions
            Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
            If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked = CBool(cpt.Value)
            ElseIf TypeOf ctl Is UI.Controls.TallyDateBlank _
            Or TypeOf ctl Is UI.Controls.AutoCompleteCombo _
            Or TypeOf ctl Is Landevel.UI.XpComboBox Then
                ' A stored Value of "0" selects the first item. A value that cannot convert to
                ' Integer throws and ends the loop, since nothing catches it here.
                CType(ctl, Landevel.UI.XpComboBox).SelectedIndex = CType(cpt.Value, Integer)
            Else
                ctl.Text = cpt.Value
            End If
        Next
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        Dim cpt As CustomizeProperty
        For Each cpt In Me.DisplayOptions

            ' A failing entry is skipped and keeps its previous Value, while the remaining entries
            ' are still pulled.
            Try
                Dim ctl As Control = GetControl(Me.TabControlExt2, Me.DisplayOptions, cpt)
                If TypeOf ctl Is UI.Controls.ListViewWithCheckBoxes Then
                    cpt.Value = CStr(CType(ctl, UI.Controls.ListViewWithCheckBoxes).Checked)
                ElseIf TypeOf ctl Is UI.Controls.TallyDateBlank _
                Or TypeOf ctl Is UI.Controls.AutoCompleteCombo _
                Or TypeOf ctl Is Landevel.UI.XpComboBox Then
                    ' The index is stored as text so that UpdateControls can convert it back with
                    ' CType.
                    cpt.Value = CStr(CType(ctl, Landevel.UI.XpComboBox).SelectedIndex)
                Else
                    cpt.Value = ctl.Text
                End If
            Catch
            End Try
        Next
    End Sub
#End Region

#End Region

End Class
