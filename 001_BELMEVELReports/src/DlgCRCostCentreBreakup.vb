' Customization dialog for a cost-centre report that carries seven check-box options and two combo
' selections between a ParamCostCentre and the form. On load it first fills both combos from
' DALCostCentre lookups and then applies the saved parameters. Because of that order, the stored
' Cost_ID and CostCentre texts are set on combos that already hold their lists.
' UpdateReportParameters writes the controls back into DisplayOptions and trims the combo texts.
' Stored check-box values are text, and an empty string is read as unchecked.
Option Explicit On 
Imports BELMEVEL.Transaction
Imports BELMEVEL.DesktopSmartListFactory
<Serializable()> Public Class DlgCRCostCentreBreakup
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog

    Private dt As DataTable
    Public DisplayOptions As ParamCostCentre

    Private sWindowID As String

    Sub New(ByVal prop As ParamCostCentre, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = CType(3, eTabIndex), Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        DisplayOptions = prop
        Me.sWindowID = strWindowID
        EnableDisableTabs()
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCostCenter()
        UpdateControls(DisplayOptions)

    End Sub

    ''' <summary>
    ''' Both lookups read the database named by gstrDatabaseName, with the alias and item columns
    ''' taken from gsCostCentreColumn1 and gsCostCentreColumn2.
    ''' </summary>
    Private Sub FillCostCenter()
        Dim dt As DataTable
        Dim objCostCentre As New DALCostCentre
        objCostCentre.txtAlias = gsCostCentreColumn1
        objCostCentre.txtItem = gsCostCentreColumn2
        objCostCentre.strDB = gstrDatabaseName
        dt = objCostCentre.GetCostCentreMaster()

        dt = UtilDll.AddEmptyRowInDataTable(dt)
        MiscFormatAccess(Me.cboGroupCombo, dt, gsCostCentreColumn1, "Cost_ID", "Cost_ID")


        ' The same DALCostCentre object serves the second lookup, and the local dt is replaced by
        ' the cost-centre master table once the group combo is filled.
        dt = objCostCentre.GetBELMEVELCostCenterMaster
        dt = UtilDll.AddEmptyRowInDataTable(dt)
        ' The sort is set on the table's DefaultView, so the rows themselves stay in the order the
        ' query returned them.
        dt.DefaultView.Sort = "Cost_centre"

        UtilDll.FillComboWithDatatable(CboCostCenter, dt)
    End Sub


    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return GetFinalObject()
    End Function
    'function to return wondowID
    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        UpdateDialogBoxControls(prop)
        If TypeOf prop Is ParamCostCentre Then
            Dim cp As ParamCostCentre = CType(prop, ParamCostCentre)


            ' Each of the seven check boxes follows the same rule: empty stored text leaves it
            ' unchecked, otherwise CBool converts the text, and text that is neither Boolean nor
            ' numeric raises an exception.
            If cp.chkExpandToAllLevel = "" Then
                chkExpandToAllLevel.Checked = False
            Else
                chkExpandToAllLevel.Checked = CBool(cp.chkExpandToAllLevel)
            End If


            If cp.chkDetailed = "" Then
                chkDetailed.Checked = False
            Else
                chkDetailed.Checked = CBool(cp.chkDetailed)
            End If

            If cp.chkTrans = "" Then
                chkTrans.Checked = False
            Else
                chkTrans.Checked = CBool(cp.chkTrans)
            End If

            If cp.chkOpenBal = "" Then
                chkOpenBal.Checked = False
            Else
                chkOpenBal.Checked = CBool(cp.chkOpenBal)
            End If

            If cp.chkPercent = "" Then
                chkPercent.Checked = False
            Else
                chkPercent.Checked = CBool(cp.chkPercent)
            End If

            If cp.chkCloseBal = "" Then
                chkCloseBal.Checked = False
            Else
                chkCloseBal.Checked = CBool(cp.chkCloseBal)
            End If

            If cp.chkNettTrans = "" Then
                chkNettTrans.Checked = False
            Else
                chkNettTrans.Checked = CBool(cp.chkNettTrans)
            End If

            ' These assignments run after FillCostCenter has loaded both lists, so the saved texts
            ' can line up with existing entries.
            Me.cboGroupCombo.Text = cp.Cost_ID
            Me.CboCostCenter.Text = cp.CostCentre


        End If

    End Sub
    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        If TypeOf DisplayOptions Is ParamCostCentre Then
            UpdateCommonReportProperties(DisplayOptions)
            Dim cp As ParamCostCentre = DisplayOptions


            ' Each Boolean is stored in its text form, which UpdateControls later reads back with
            ' CBool.
            cp.chkDetailed = chkDetailed.Checked
            cp.chkPercent = chkPercent.Checked
            cp.chkExpandToAllLevel = chkExpandToAllLevel.Checked
            cp.chkCloseBal = chkCloseBal.Checked

            cp.chkOpenBal = chkOpenBal.Checked

            cp.chkTrans = chkTrans.Checked
            cp.chkNettTrans = chkNettTrans.Checked

            ' Combo texts are trimmed before storing, so a padded selection is saved without
            ' leading or trailing spaces.
            cp.Cost_ID = Me.cboGroupCombo.Text.Trim
            cp.CostCentre = Me.CboCostCenter.Text.Trim


            DisplayOptions = cp


        End If
    End Sub

End Class
