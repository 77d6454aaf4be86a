' A stock summary report's settings are edited here: they are copied from a ParamStockSummary into
' check boxes and combo boxes, and copied back on request. UpdateControls loads the form from a
' parameter object. UpdateReportParameters writes the form into the DisplayOptions object given to
' the constructor. GetObjectToSerialize and GetReportWindowID then hand that object and the window
' ID to the caller. Check box states travel as numbers: each CheckState is stored as its numeric
' value and read back with Val.
Imports ADODB
Imports Syncfusion.Windows.Forms.Tools
Imports Microsoft.VisualBasic.Compatibility
Imports BELMEVEL.ReportParameter
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.ReportUI
Imports BELMEVEL.UI.Controls
Imports DAL
Imports log4net
Imports BELMEVEL.ReportService

<System.Serializable()> _
 Public Class DlgCRStockSummary : Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' Set by the constructor and filled by UpdateReportParameters; GetObjectToSerialize returns
    ''' this same reference.
    ''' </summary>
    Public DisplayOptions As ParamStockSummary

    ''' <summary>
    ''' Kept only so GetReportWindowID can return it.
    ''' </summary>
    Private sWindowID As String


    Public Sub New(ByVal prop As ParamStockSummary, _
                   ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, _
                   Optional ByVal bChartTab As Boolean = True, _
                   Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As BELMEVEL.eTabIndex = BELMEVEL.eTabIndex.ConfigureReport, _
                   Optional ByVal iUserTabIndex As Integer = 0, _
                   Optional ByVal selectControl As Object = Nothing)
        MyBase.New(prop, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DisplayOptions = prop
        ' The field is assigned after InitializeComponent, so the controls exist before any later
        ' call reads or writes them.
        sWindowID = strWindowID
        DisablePeriodOptions()

    End Sub

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        If TypeOf prop Is ParamStockSummary Then
            ' This local has the same name as the field and hides it, so the controls are loaded
            ' from the passed object, not from the field.
            Dim DisplayOptions As ParamStockSummary
            DisplayOptions = prop

            ' Val turns the stored value into a number used as a CheckState: "1" gives Checked,
            ' "2" gives Indeterminate, and "0" or non-numeric text gives Unchecked.
            chkShowOpeningBalance.CheckState = Val(DisplayOptions.DetOpeningStock.Value)
            chkShowClosingBalance.CheckState = Val(DisplayOptions.DetClosingStock.Value)
            chkShowGoodOutwards.CheckState = Val(DisplayOptions.DetGoodOutwards.Value)
            chkShowGoodInwards.CheckState = Val(DisplayOptions.DetGoodInwards.Value)
            XpCheckBox1.CheckState = Val(DisplayOptions.DetDr_CrDetails.Value) 'Added Debit and Credit
            chkShowValues.CheckState = Val(DisplayOptions.DetValue.Value)
            chkShowQty.CheckState = Val(DisplayOptions.DetQty.Value)
            chkShowRates.CheckState = Val(DisplayOptions.DetRates.Value)
            chkAvgDet.CheckState = Val(DisplayOptions.ShowWtAvgDet.Value)
            chkHighLow.CheckState = Val(DisplayOptions.ShowHighLowBalances.HighLow)
            chkExpandAllLevels.CheckState = Val(DisplayOptions.ShowSummaryDetails.Expand)

            chkTailUnits.CheckState = Val(DisplayOptions.ConvertVoucherAlt.ConvertVch)
            chkAltUnits.CheckState = Val(DisplayOptions.ShowInAltUnits.ShowAll)
            chkConsumption.CheckState = Val(DisplayOptions.ShowAsConsumption.ShowAs)

        End If

        ' This runs even when prop is not a ParamStockSummary. It leaves the valuation combo on
        ' TEXT_NONE, so a saved FIFO or LIFO choice is not restored here.
        FillValuationType()

        ' The first unit is selected only if the list has items; an empty list leaves nothing
        ' selected.
        If cboUnits.Items.Count > 0 Then
            cboUnits.SelectedIndex = 0
        End If
        ' The units combo is enabled only for a fully Checked state; Indeterminate counts as off.
        If chkTailUnits.CheckState = CheckState.Checked Then
            Me.cboUnits.Enabled = True
        Else
            Me.cboUnits.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies every control's state into DisplayOptions, the reverse of UpdateControls.
    ''' </summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

        Try
            With DisplayOptions
                'TabApp
                .AppStkItemName.Value = Me.cboAppStkItemName.Text

                cboAutoRepeatColumns.Text = TEXT_NONE


                'tab column
                .DetOpeningStock.Show = True
                ' Each Show flag is forced to True. Value receives the CheckState as its number
                ' (Checked is 1), which UpdateControls reads back with Val.
                .DetOpeningStock.Value = chkShowOpeningBalance.CheckState
                .DetClosingStock.Show = True
                .DetClosingStock.Value = chkShowClosingBalance.CheckState
                .DetGoodOutwards.Show = True
                .DetGoodOutwards.Value = chkShowGoodOutwards.CheckState
                .DetGoodInwards.Show = True
                .DetGoodInwards.Value = chkShowGoodInwards.CheckState
                .DetDr_CrDetails.Show = True
                .DetDr_CrDetails.Value = XpCheckBox1.CheckState
                .DetValue.Show = True
                .DetValue.Value = chkShowValues.CheckState
                .DetQty.Show = True
                .DetQty.Value = chkShowQty.CheckState
                .DetRates.Show = True
                .DetRates.Value = chkShowRates.CheckState

                .ShowWtAvgDet.Show = True
                .ShowWtAvgDet.Value = chkAvgDet.CheckState

                'Show High low                  
                .ShowHighLowBalances.HighLow = chkHighLow.CheckState

                'Show Expand all levels
                .ShowSummaryDetails.Expand = chkExpandAllLevels.CheckState

                ' Converting voucher units is the same setting that enables cboUnits in
                ' UpdateControls.
                .ConvertVoucherAlt.ConvertVch = chkTailUnits.CheckState

                .ShowInAltUnits.ShowAll = Me.chkAltUnits.CheckState

                .ShowAsConsumption.ShowAs = Me.chkConsumption.CheckState

                ' These texts must match the items added in FillValuationType exactly. Only
                ' the matching flag is set to True. All flags are cleared first, so
                ' TEXT_NONE leaves none of them set.
                .FIFO.Cost = False
                .LIFOAvg.Cost = False
                .LastIFOPeriodic.Cost = False
                If cboValuation.Text = "FIFO Cost" Then
                    .FIFO.Cost = True
                ElseIf cboValuation.Text = "LifoAvg Cost" Then
                    .LIFOAvg.Cost = True
                ElseIf cboValuation.Text = "LifoPeriodic Cost" Then
                    .LastIFOPeriodic.Cost = True
                End If

            End With
        Catch exp As Exception
            ' The error is only shown, not rethrown. Assignments made before the failure stay in
            ' place, so DisplayOptions can end up partly updated.
            MsgBox(exp.ToString())

        End Try

    End Sub

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns whatever UpdateReportParameters last wrote, so call that method first to get the
    ''' current form state.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function


    Private Sub FillValuationType()

        ' Returns without adding items if the combo does not exist.
        If cboValuation Is Nothing Then Return

        ' Items are appended, not replaced. These texts are the ones UpdateReportParameters
        ' compares against.
        cboValuation.Items.Add(TEXT_NONE)
        cboValuation.Items.Add("FIFO Cost")
        cboValuation.Items.Add("LifoAvg Cost")
        cboValuation.Items.Add("LifoPeriodic Cost")

        cboValuation.Text = TEXT_NONE

    End Sub

    Private Sub FillComboAppearanceofStockItemName()
        Dim objValues As New ArrayList()
        If cboAppStkItemName Is Nothing Then Return

        ' Builds one string of five ";"-separated "ActivityLog:option" pairs, one for each
        ' cSummaryItemName value.
        objValues.Add(ReportUI.cAddRemoveMultiName.ActivityLog & ":" & ReportUI.cSummaryItemName.DoNotExpandColln _
                    & ";" & ReportUI.cAddRemoveMultiName.ActivityLog & ":" & ReportUI.cSummaryItemName.ExpandColln _
                    & ";" & ReportUI.cAddRemoveMultiName.ActivityLog & ":" & ReportUI.cSummaryItemName.ExpandCollnByOrg _
                    & ";" & ReportUI.cAddRemoveMultiName.ActivityLog & ":" & ReportUI.cSummaryItemName.ExpandBothWays _
                    & ";" & ReportUI.cAddRemoveMultiName.ActivityLog & ":" & ReportUI.cSummaryItemName.ExpandCollnByOrgBothWays)

        ' The ArrayList is converted to a String array, the form SourceDataString takes.
        cboAppStkItemName.SourceDataString = CType(objValues.ToArray(GetType(System.String)), String())
    End Sub

    Private Sub FillAutoRepeatCombo()

        Dim objValues As New ArrayList()
        If cboAutoRepeatColumns Is Nothing Then Return

        ' Builds a single string with two ";"-separated entries: TEXT_NONE, and a Group entry for
        ' TEXT_STOCKITEM.
        objValues.Add(TEXT_NONE & ";" & ReportUI.cAddRemoveMultiName.Group & ":" & TEXT_STOCKITEM)

        cboAutoRepeatColumns.SourceDataString = CType(objValues.ToArray(GetType(System.String)), String())

    End Sub

    Private Sub FillGroupCombo()

        Dim objValues As New ArrayList()
        If cboGroup Is Nothing Then Return
        ' Adds only one "Stock Query" entry for the stock item.
        objValues.Add("Stock Query:" & TEXT_STOCKITEM)

        cboGroup.SourceDataString = CType(objValues.ToArray(GetType(System.String)), String())

    End Sub

    ''' <summary>
    ''' Applies the same rule as UpdateControls: cboUnits is enabled only when chkTailUnits is
    ''' Checked, whatever box raised the event.
    ''' </summary>
    Private Sub XpCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkTailUnits.CheckState = CheckState.Checked Then
            Me.cboUnits.Enabled = True
        Else
            Me.cboUnits.Enabled = False
        End If
    End Sub


End Class
