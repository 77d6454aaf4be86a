' Builds the customise dialog for the monthly stock item summary report and carries a
' ParamItemMonthlySummary between the caller and the form controls. On load it fills the period-by
' choice first. It then fills the stock item list, filtered by the selected SBU, business unit and
' period-by key, followed by the unit, batch, valuation and period lists, and finally applies the
' stored options to the controls. Changing the stock item refills the unit and batch lists.
' UpdateReportParameters writes the grid tab and the chosen item's ID back into DisplayOptions,
' which GetObjectToSerialize then returns.
Imports Common
Imports BELMEVEL.Transaction
Imports BELMEVEL.IReportCustomize
Imports BusinessLogicLayer
Imports BELMEVEL.SmartList
Imports Syncfusion.Windows.Forms
Imports System.Data.OleDb


<Serializable()> Public Class DlgCRStockItemMonthlySummary
    Inherits BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog

#Region "Declarations, Property Sets, Property Gets And Constructor"

    ''' <summary>
    ''' Report options that the Load handler reads to set up the controls and that
    ''' UpdateReportParameters writes back. GetObjectToSerialize returns this field, so it holds
    ''' whatever the last update stored.
    ''' </summary>
    Public DisplayOptions As ParamItemMonthlySummary
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamItemMonthlySummary, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DateRangeTab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        ' Both fields are set before InitializeComponent, so they are ready by the time the Load
        ' handler runs.
        DisplayOptions = prop
        sWindowID = strWindowID
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "IReportCustomizeDialog Members"

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        UpdateDialogControls(prop, GridTab)
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        UpdateMemberVariables(GridTab)
        ' Stores the key of the selected DictionaryEntry as the item ID. With no item selected,
        ' the earlier StockItemID is kept, not cleared.
        If Me.cboStockItemName.SelectedIndex <> -1 Then DisplayOptions.StockItemID = CInt(CType(Me.cboStockItemName.SelectedItem, DictionaryEntry).Key)
    End Sub

#End Region

#Region "Initialise Form / Form Events"

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before FillStockItemCombo, which reads the selected key of radFinancial.
        LoadSelectionBoxesItems()
        'Read fields from DisplayOptions and setup dialog...
        FillStockItemCombo()
        ' Matches the stored item by name; appending "" turns a Nothing name into an empty string
        ' before the lookup.
        SelectCombo(Me.cboStockItemName, DisplayOptions.StockItemName & "")
        FillValuationType()
        FillPeriodCombo()
        ' Runs after the fill calls, so the stored options are applied over the defaults they
        ' selected.
        UpdateDialogControls(DisplayOptions, GridTab)
    End Sub

#End Region

#Region "Private Code Layer"

    ''' <summary>Lists the regions the stock items can be narrowed to; the company keeps none, so the list stays empty.</summary>
    Private Sub FillRegionCombo()
        cboRegions.Items.Clear()
    End Sub

    ''' <summary>Fills the period-by choice (financial or calendar year) and selects the financial year.</summary>
    Private Sub LoadSelectionBoxesItems()
        Dim periodBy As New KeyedList
        periodBy.Add(0, "Financial Year")
        periodBy.Add(1, "Calendar Year")
        ' Keys 0 and 1 are the period-by values that FillStockItemCombo passes on; index 0 makes
        ' Financial Year the default.
        FillCombo(radFinancial, periodBy, True)
        radFinancial.SelectedIndex = 0
    End Sub

    ''' <summary>Lists the unit of the chosen item (of every item when none is chosen): key the unit ID, text its symbol.</summary>
    Private Sub FillUnitsCombo(ByVal combo As ComboBox, ByVal stockItemIDs As String)
        Dim sql As String = "SELECT DISTINCT u.iUnitOfMeasureID, u.sSymbol FROM tblUnitOfMeasurements u INNER JOIN tblStockItem s ON s.UnitID = u.iUnitOfMeasureID"
        Dim table As DataTable
        ' A numeric ID such as "12" narrows the query to that item (WHERE s.ID = 12, with the
        ' value passed as the @p0 argument). An empty string, meaning no item is chosen, lists the
        ' units of every stock item.
        If IsNumeric(stockItemIDs) Then
            table = cDBMisc.GetDataTableSQL(sql & " WHERE s.ID = @p0", CInt(stockItemIDs))
        Else
            table = cDBMisc.GetDataTableSQL(sql)
        End If
        Dim units As New KeyedList
        For Each row As DataRow In table.Rows
            ' Column 0, the unit ID, becomes the key and column 1, the symbol, the display text.
            units.Add(row(0), row(1))
        Next
        FillCombo(combo, units, True)
    End Sub

    ''' <summary>Lists every batch name the vouchers hold (the report shows all batches of the item).</summary>
    Private Sub FillAllBatchCombo(ByVal combo As ComboBox, ByVal stockItemIDs As String)
        Dim batches As New KeyedList
        For Each row As DataRow In cDBMisc.GetDataTableSQL("SELECT DISTINCT BatchName FROM BatchAllocations WHERE BatchName IS NOT NULL ORDER BY BatchName").Rows
            ' The batch name serves as both key and text. DISTINCT keeps each name once and NULL
            ' names are left out.
            batches.Add(row(0), row(0))
        Next
        FillCombo(combo, batches, True)
    End Sub

    Private Sub FillStockItemCombo()
        FillRegionCombo()
        Dim strBusinessUnitIDs As String
        Dim strSBUIDs As String
        ' A missing selection becomes an empty string, which is what FillStockItemsCombo receives
        ' as that filter.
        If cboSBU.SelectedIndex <> -1 Then
            strSBUIDs = CStr(CType(cboSBU.SelectedItem, DictionaryEntry).Key)
        Else
            strSBUIDs = ""
        End If
        If cboBusinessUnit.SelectedIndex <> -1 Then
            strBusinessUnitIDs = CStr(CType(cboBusinessUnit.SelectedItem, DictionaryEntry).Key)
        Else
            strBusinessUnitIDs = ""
        End If
        Dim intPeriodBy As Integer
        ' 0 for Financial Year and 1 for Calendar Year, from the keys set in
        ' LoadSelectionBoxesItems.
        intPeriodBy = CInt(CType(radFinancial.SelectedItem, DictionaryEntry).Key)
        FillStockItemsCombo(cboStockItemName, strSBUIDs, , strBusinessUnitIDs, intPeriodBy)
        Dim strStockitemIDs As String
        ' Units and batches follow whatever item the refill left selected, or cover all units when
        ' none is selected.
        If Me.cboStockItemName.SelectedIndex <> -1 Then
            strStockitemIDs = CStr(CType(Me.cboStockItemName.SelectedItem, DictionaryEntry).Key)
        Else
            strStockitemIDs = ""
        End If
        Me.FillUnitsCombo(cboUnits, strStockitemIDs)
        Me.FillAllBatchCombo(Me.cboBatch, strStockitemIDs)
    End Sub


    Private Sub FillValuationType()
        Dim objValType As Common.ValuationType
        Dim klstValuation As New KeyedList
        For Each objValType In System.Enum.GetValues(GetType(Common.ValuationType))
            ' The key is the enum's integer value. In the text each underscore of the member name
            ' shows as a slash, so a member named A_B reads A/B.
            klstValuation.Add(CInt(objValType), objValType.ToString.Replace("_", "/"))
        Next
        FillCombo(cboBatchViewMethod, klstValuation, True)
        ' Selects by the first three characters of sBELMEVELValuation, so that string must have at
        ' least three characters or Substring throws.
        SelectCombo(Me.cboBatchViewMethod, sBELMEVELValuation.Substring(0, 3))
    End Sub


    Private Sub FillPeriodCombo()
        Dim objPeriodType As Common.PeriodType
        Dim klstPeriod As New KeyedList
        For Each objPeriodType In System.Enum.GetValues(GetType(Common.PeriodType))
            klstPeriod.Add(CInt(objPeriodType), objPeriodType.ToString)
        Next
        FillCombo(Me.cboMyPeriod, klstPeriod, True)
        ' The list texts are PeriodType member names, so "Monthly" must equal one of them for a
        ' match.
        SelectCombo(Me.cboMyPeriod, "Monthly")
    End Sub

    ''' <summary>
    ''' Checking the quantity box enables goods in, goods out and closing balance. Clearing it
    ''' disables those and the consolidated gross profit box as well. Of these handlers, only
    ''' chkGoodOut's ever re-enables gross profit.
    ''' </summary>
    Private Sub chkShowQty_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkShowQty.Checked = True Then
            chkGoodIn.Enabled = True
            chkGoodOut.Enabled = True
            chkClosBal.Enabled = True
        Else
            chkGoodIn.Enabled = False
            chkGoodOut.Enabled = False
            chkClosBal.Enabled = False
            chkConsGrossProfit.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Unlike the quantity box, checking the value box leaves the closing balance box unchanged.
    ''' </summary>
    Private Sub chkShowVal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkShowVal.Checked = True Then
            chkGoodIn.Enabled = True
            chkGoodOut.Enabled = True
        Else
            chkGoodIn.Enabled = False
            chkGoodOut.Enabled = False
            chkConsGrossProfit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each of the goods-in, goods-out and closing-balance handlers disables gross profit when its
    ''' own box is cleared, so gross profit only becomes available again by checking goods out.
    ''' </summary>
    Private Sub chkGoodIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkGoodIn.Checked = True Then
            chkClosBal.Enabled = True
        Else
            chkClosBal.Enabled = False
            chkConsGrossProfit.Enabled = False
        End If
    End Sub

    Private Sub chkGoodOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkGoodOut.Checked = True Then
            chkClosBal.Enabled = True
            chkConsGrossProfit.Enabled = True
        Else
            chkClosBal.Enabled = False
            chkConsGrossProfit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closing balance and goods in enable each other: this box controls goods in, and the goods-in
    ''' box controls closing balance.
    ''' </summary>
    Private Sub chkClosBal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkClosBal.Checked = True Then
            chkGoodIn.Enabled = True
        Else
            chkGoodIn.Enabled = False
            chkConsGrossProfit.Enabled = False
        End If
    End Sub

    Private Sub cboUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnits.SelectedIndexChanged
        Dim strStockItemIDs As String
        If Me.cboRegions.SelectedIndex = -1 Then
            strStockItemIDs = ""
        Else
            strStockItemIDs = CStr(CType(Me.cboRegions.SelectedItem, DictionaryEntry).Key)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the unit and batch lists in step with the chosen item, using the same lookup as the
    ''' end of FillStockItemCombo, with an empty string when the selection is cleared.
    ''' </summary>
    Private Sub cboStockItemName_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStockItemName.SelectedValueChanged
        Dim strStockitemIDs As String
        If Me.cboStockItemName.SelectedIndex <> -1 Then
            strStockitemIDs = CStr(CType(Me.cboStockItemName.SelectedItem, DictionaryEntry).Key)
        Else
            strStockitemIDs = ""
        End If
        Me.FillUnitsCombo(cboUnits, strStockitemIDs)
        Me.FillAllBatchCombo(Me.cboBatch, strStockitemIDs)
    End Sub


#End Region

End Class
