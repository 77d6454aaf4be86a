' Lets the user customize the order details report through a ParamOrderDetails options object. On
' load it fills the ledger and stock item combos, each from a short-lived smartListEntities, and
' then shows the saved options. UpdateControls can swap in another options object and show its
' dates and flags. UpdateReportParameters copies the pickers, combos and check boxes back into the
' current object, which GetObjectToSerialize returns.
Imports Landevel.UI
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.SmartList.SmartAsst

#Region "DlgCROrderDetails"
<Serializable()> Partial Public Class DlgCROrderDetails
    Implements BELMEVEL.IReportCustomizeDialog

#Region ""
    ''' <summary>
    ''' Replaced by UpdateControls, so GetObjectToSerialize returns whichever options object was
    ''' passed in last.
    ''' </summary>
    Public DisplayOptions As ParamOrderDetails
    Private sWindowID As String
#End Region

#Region "Constructor"

    Public Sub New(ByVal prop As ParamOrderDetails, ByVal strWindowID As String, _
                    Optional ByVal bFontTab As Boolean = True, _
                    Optional ByVal bChartTab As Boolean = True, _
                    Optional ByVal bDateTab As Boolean = True, _
                    Optional ByVal eTab As eTabIndex = eTabIndex.DATE_TYPE, _
                    Optional ByVal iUserTabIndex As Int32 = 0, _
                    Optional ByVal selectControl As Object = Nothing)

        MyBase.New(strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.            
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        DisplayOptions = prop
        Me.sWindowID = strWindowID
    End Sub

#End Region

#Region " Event "

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill Ledger Combo
        FillLedgerCombo()

        'Fill StockItems Combo
        FillStockItemCombo()

        'After "Ledger names" have been filled in cboLedGroup.....'
        'set the control values 
        Me.SetControlValues(Me.DisplayOptions)
    End Sub

    ''' <summary>
    ''' Each fill creates its own smartListEntities and disposes it once the combo is filled.
    ''' UpdateReportParameters treats index 0 of the combo as no choice.
    ''' </summary>
    Private Sub FillStockItemCombo()
        Dim smlGlobals As smartListEntities

        smlGlobals = New smartListEntities

        smlGlobals.PopulateComboWithStockItems(Me.cboStockItem, "Nothing is Selected")
        smlGlobals.Dispose()
    End Sub

    ''' <summary>
    ''' Same pattern as FillStockItemCombo, but for ledgers. It runs first in the load handler.
    ''' </summary>
    Private Sub FillLedgerCombo()
        Dim smlGlobals As smartListEntities

        smlGlobals = New smartListEntities
        smlGlobals.PopulateComboWithLedgers(Me.cboLedgerName, "Nothing is Selected")
        smlGlobals.Dispose()

    End Sub

#End Region

#Region " Public Methods "

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>Shows the options' period (from the first date when none is set), item, ledger and the parts they tick.</summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' CType throws InvalidCastException when prop is not a ParamOrderDetails. The swap happens
        ' before any control is touched.
        DisplayOptions = CType(prop, ParamOrderDetails)
        With DisplayOptions
            ' Dates at or before the picker's MinDate are clamped. For example, a DateFrom of
            ' DateTime.MinValue shows dtpFrom.MinDate instead of raising
            ' ArgumentOutOfRangeException.
            dtpFrom.Value = If(.DateFrom > dtpFrom.MinDate, .DateFrom, dtpFrom.MinDate)
            ' If DateTo is not later than MinDate, dtpTo keeps the value it already shows.
            If .DateTo > dtpTo.MinDate Then dtpTo.Value = .DateTo
            chkDetailedView.Checked = .bDetailed
            chkBatchLocationDetails.Checked = .bOrderWiseBatchLocation
            chkGoodsRecdButOrdNotSent.Checked = .bUnMatchedGoodsRcd
            chkGoodDelButOrdNotRcd.Checked = .bUnMatchedGoodsDel
            chkClearedPurOrders.Checked = .bclearedPO
            chkOutStandingPurOrders.Checked = .boutstandingPO
            chkClearedSalesOrders.Checked = .bclearedSO
            chkOutStandingSalesOrder.Checked = .boutstandingSO
        End With

    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        ' The picker values are written back as they stand; nothing here checks that DateFrom is
        ' on or before DateTo.
        Me.DisplayOptions.DateFrom = Convert.ToDateTime(Me.dtpFrom.Value)

        Me.DisplayOptions.DateTo = Convert.ToDateTime(Me.dtpTo.Value)

        ' Index 0 and -1 (nothing chosen) both store an empty name, so only a real item's text is
        ' kept.
        Me.DisplayOptions.strStockItemName = If(cboStockItem.SelectedIndex > 0, cboStockItem.Text, "")

        ' The ledger name follows the same index rule as the stock item above.
        Me.DisplayOptions.strLedgerName = If(cboLedgerName.SelectedIndex > 0, cboLedgerName.Text, "")

        Me.DisplayOptions.bDetailed = Convert.ToBoolean(Me.chkDetailedView.Checked)

        Me.DisplayOptions.bOrderWiseBatchLocation = Convert.ToBoolean(Me.chkBatchLocationDetails.Checked)

        ' Each check box maps to exactly one flag, matching the pairs UpdateControls reads back.
        Me.DisplayOptions.bUnMatchedGoodsRcd = Convert.ToBoolean(Me.chkGoodsRecdButOrdNotSent.Checked)

        Me.DisplayOptions.bclearedPO = Convert.ToBoolean(Me.chkClearedPurOrders.Checked)

        Me.DisplayOptions.bUnMatchedGoodsDel = Convert.ToBoolean(Me.chkGoodDelButOrdNotRcd.Checked)

        Me.DisplayOptions.boutstandingPO = Convert.ToBoolean(Me.chkOutStandingPurOrders.Checked)

        Me.DisplayOptions.bclearedSO = Convert.ToBoolean(Me.chkClearedSalesOrders.Checked)

        Me.DisplayOptions.boutstandingSO = Convert.ToBoolean(Me.chkOutStandingSalesOrder.Checked)
        ' Runs last, after all the order-specific fields above have been written.
        Me.GetControlValues(Me.DisplayOptions)
    End Sub

#End Region

End Class
#End Region
