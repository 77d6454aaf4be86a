' Backs a point-of-sale sales voucher screen built on frmVoucherBase. It holds grid column
' indices, cached item, ledger and unit tables, and lists for POS line displays, magnetic stripe
' readers and cash drawers. Deleting runs in a fixed order: the user confirms, the voucher row is
' removed from tblVouchers over a SqlClient connection built from the shared company connection
' string, the base class deletes, and the screen is cleared for a new entry. A successful master
' save drops the cached tables so they are read again, and saving shows its progress in the title
' bar.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DORLEVIA
Imports BELMEVEL.UI.Controls
Imports GridExtensions
Imports Microsoft.PointOfService
Imports BELMEVEL
Imports BELMEVEL.Cache
Imports Syncfusion.Windows.Forms.Grid
Imports DRADEREL


Partial Public Class frmPOS_New
    Inherits frmVoucherBase
    Implements ITrackFeatures
    Implements ITransaction
    Implements IWindowID
    ''' <summary>
    ''' Grid column indices. Members after RowType take the next value in declaration order, so
    ''' inserting or moving a member renumbers every later column; for example, a new member after
    ''' Rate would push Amount from 14 to 15.
    ''' </summary>
    Private Enum ECOL
        RowType = 1    ' 1
        SNo         ' 2
        PartNumber  ' 3
        PartNumber_Adj  ' 4
        Description ' 5
        Description_Adj ' 6
        ActualQty  ' 7
        ActualQty_Minus ' 8
        BilledQty ' 9
        BilledQty_Minus ' 10
        Rate ' 11
        Per ' 12
        Discount ' 13
        Amount ' 14
        Amount_Remove ' 15
    End Enum
    Private Const CONTROLROW As String = "Ctrl"
    Private Const ROUNDINGROW As String = "RoundingRow"

    Private Const ItemStartRow As Integer = 3
    Private Const LedgerStartRow As Integer = 2
    ''' <summary>
    ''' Dim at class level makes these fields Private. PosExplorer, LineDisplay, Msr and CashDrawer
    ''' are POS for .NET types from Microsoft.PointOfService, and each field stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Dim Explorer As PosExplorer
    Dim lineDisplays As List(Of LineDisplay)
    Dim msrs As List(Of Msr)
    Dim cashDrawers As List(Of CashDrawer)

    ''' <summary>
    ''' Item, ledger and unit tables read for the screen. RefreshCache sets all three to Nothing
    ''' after a successful master save, so any of them may be Nothing when next read.
    ''' </summary>
    Private dtItemName As DataTable
    Private dtLedgerName As DataTable
    Private dtUnitsforConversion As DataTable
    Private POSInvoice As DRADEREL.POSInvoice
    Private AllowSalesReturn As Boolean
    Private dtTaxclassification As DataTable
    Private Voucherkey As String
    Private hasDataManupulated As Boolean

    Private POSDataCache As CacheManager
    Private mTenderAmount As Decimal
    Private PanelRow As Integer
    Private PLD As POSLineDisplay

    Public Sub New()
    End Sub

    Public Sub New(ByVal iVouchersID As Integer)
    End Sub

    Public Sub New(ByVal VoucherTypeAbbr As String, ByVal VoucherTypeID As Integer)
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
    End Sub

    Public Sub New(ByVal Inv As InvoiceVoucher)
    End Sub

    Public Sub New(ByVal Inv As InvoiceVoucher, ByVal Key As String)
    End Sub

    ''' <summary>
    ''' Handlers take no arguments, as the FillMSRDetailsInPOSPaymentEventHandler delegate declared
    ''' further down has none. Only code inside this class can raise the event.
    ''' </summary>
    Public Event FillMSRDetailsInPOSPayment As FillMSRDetailsInPOSPaymentEventHandler

    Private Sub AddTaxDutyLedger()
    End Sub

    ''' <summary>
    ''' Only a save with SaveState True drops the cached item, ledger and unit tables, so later
    ''' lookups re-read them instead of using lists from before the save. A failed save leaves both
    ''' the caches and the date's dirty flag untouched.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        If e.SaveState Then
            RefreshCache()
            ' Cleared after the refresh so the voucher date is no longer treated as an unsaved
            ' edit.
            dtp_VoucherDate.IsDirty = False
        End If
    End Sub 'AfterMasterSave

    Private Sub BeforeLoad(ByVal VoucherDate As Date)
    End Sub 'BeforeLoad

    Private Sub CalculateTaxLedgersAmountAsPerItemAmount()
    End Sub

    Private Sub CompactInventoryAllocationObject()
    End Sub

    Private Sub CompactInventoryAllocationObjectNew()
    End Sub

    ''' <summary>
    ''' Order matters: the database row goes first, then MyBase.Delete, then the screen is cleared.
    ''' If the user declines, nothing runs. If the SQL delete throws, the exception leaves this
    ''' method after the Finally block, so neither the base delete nor InitNew happens.
    ''' </summary>
    Protected Overrides Sub Delete()
        If Not ConfirmDelete() Then Exit Sub

        Dim cmd As SqlCommand
        ' The connection comes back already open and this method owns it; it is closed and
        ' disposed in the Finally below. If opening fails, the exception is raised here, before
        ' any command exists.
        Dim cnn As SqlConnection = GetSQLConnection()

        ' VouchersID is sent as a parameter rather than as text inside the SQL. AddWithValue picks
        ' the SQL type from the .NET type of VouchersID.
        cmd = New SqlCommand("DELETE FROM tblVouchers WHERE ID = @ID", cnn)
        cmd.Parameters.AddWithValue("@ID", VouchersID)
        Try
            ' The affected-row count is discarded. An ID with no matching row deletes zero rows
            ' without error, and the method still continues to the base delete.
            cmd.ExecuteNonQuery()
        Finally
            ' Runs whether or not ExecuteNonQuery throws, so the command and connection are
            ' released on both paths.
            cmd.Dispose()
            cnn.Close()
            cnn.Dispose()
        End Try

        ' Reached only when the SQL delete completed without an exception.
        MyBase.Delete()


        ' Clears the form so it no longer shows the voucher just deleted.
        InitNew()
    End Sub 'Delete

    Private Function ItemsAvailableAfter(ByVal iRow As Integer, ByVal rowType As String) As Boolean
    End Function


    Private Function LedgerAvailableAfter(ByVal iRow As Integer) As Boolean
    End Function

    Private Sub DelItemRow(ByVal dRow As Integer)
    End Sub

    Private Sub DelTaxRow(ByVal dRow As Integer)
    End Sub

    Private Function DisplayBatchDetailsForm(ByVal IA As DRADEREL.InventoryAllocation) As Object
    End Function

    Private Sub DisplayNewVoucherNumber()
    End Sub

    Private Function DisplayPaymentOptionsForm() As Boolean
    End Function

    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
    End Function

    Private Function DisplaySubstitueItemLists(ByVal iRow As Integer, ByVal IA As InventoryAllocation, ByVal dActualQty As Decimal) As Boolean
    End Function

    Private Sub DisplayVatTaxClassForm(ByVal iRow As Integer, ByVal AmountTocalculate As Decimal, ByVal AA As AccountingAllocation)
    End Sub

    Private Sub DoSalesReturn()
    End Sub

    Private Sub EmptyFill(Optional ByVal ClearGrid As Boolean = True)
    End Sub

    Public Sub EmptyFill() Implements ITransaction.EmptyFill
    End Sub

#Region "IVouchertype"

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub


#End Region

    Private Sub FillCommssionLedgerCombo()
    End Sub

    Private Sub FillDefaultAccountingAllocationsList(ByVal iRow As Integer)
    End Sub

    Private Sub FillDefaultBatchAllocationsList(ByVal IA As InventoryAllocation, ByVal BarCode As Long)
    End Sub


    Private Sub FillItemCombo()
    End Sub

    Private Sub FillItemDetails()
    End Sub

    Private Sub FillLedgerDetails()
    End Sub

    Private Sub FillPartyList()
    End Sub

    Private Sub FillShippingAddress(ByVal LedgerID As Integer)
    End Sub

    Private Sub FillTotal()
    End Sub 'FitlTotal

    Private Sub FillTotalAmountInlblTender()
    End Sub

    Private Sub FillVouchersDetails(ByVal mVoucherID As Integer, Optional ByVal inv As InvoiceVoucher = Nothing)
    End Sub

    Private Function GetInventoryObject(ByVal iRow As Integer) As InventoryAllocation
    End Function

    Private Function GetLedgerRow(ByVal LedgerID As Integer) As Integer
    End Function

    Private Function GetPartyAllocations() As AccountingAllocation
    End Function

    Private Function GetPartyLedgerObject() As AccountingAllocation
    End Function

    Private Function GetPOSObject() As Boolean
    End Function

    Private Sub FillRateOfItem(ByVal IA As InventoryAllocation)
    End Sub

    Private Function GetRoundingRow(ByVal iRow As Integer, ByVal bCheckNextRowonly As Boolean) As Integer
    End Function 'GetRoundingRow


    Private Function GetStockItemQuery() As String
    End Function

    Private Function GetStockItemDatatableOptimized() As DataTable
    End Function

    Private Function GetStockItemID(ByVal BarCode As Long) As Integer
    End Function

    Private Function GetTaxClassificationDataTable() As DataTable
    End Function

    Private Function GetTaxClassificationFromInvAllocations() As Integer
    End Function

    Private Function GetTaxLedgerDatatableOptimize() As DataTable
    End Function

    Private Function GetTaxLedgerObject(ByVal iRow As Integer) As AccountingAllocation
    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function


    Private Sub GridLoad()
    End Sub

#Region "grdItem"
    Private Sub SetStyleForStockItems()

    End Sub
#End Region

    Private Sub GridLoad_Ledger()

    End Sub

    Private Function HasAllowStorage(ByVal GodownId As Integer) As Boolean
    End Function

    Private Function HoldObject() As Boolean
    End Function

    Private Function IsDebitCreditAmountBalanced() As Boolean
    End Function

    Private Function IsNextAccountingAllocationHavingSameLegder(ByVal index As Integer, ByVal LedgerID As Integer) As Boolean
    End Function

    Protected Overrides Sub LoadVoucher(ByVal iVouchersID As Integer)
    End Sub

    Protected Overrides Sub LoadVoucher(ByVal obj As Object)
    End Sub

    Private Function OpenChildForms(ByVal IA As InventoryAllocation, ByVal iRow As Integer, ByRef dCol As Integer, Optional ByVal ShouldOpen As Boolean = False) As Boolean
    End Function

    Public Sub FillHoldData(ByVal inv As InvoiceVoucher, ByVal key As String)


    End Sub

    Protected Overrides Sub PrintAfterSavingVoucher(ByVal sGUID As String)
    End Sub

    Protected Overrides Sub PreviewVoucher()
    End Sub

    Private Sub doHoldObject()

    End Sub

    Private Sub doRecallObject()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    End Function

    Private Sub RemoveUnnecessaryTaxLedgerTags(ByVal AAL As AccountingAllocations)
    End Sub

    Private Sub ResizeGrid()
    End Sub

    ''' <summary>
    ''' Through Show123 the title bar becomes "Voucher - Saving..". Refresh forces an immediate
    ''' repaint, so the caption is drawn without waiting for the message loop.
    ''' </summary>
    Protected Overrides Sub Save()
        Show123("Saving..", "Voucher")
        Refresh()
    End Sub


    Private Sub SetCommissionRate()
    End Sub

    Private Sub SetGridAsPerEntry()
    End Sub

    Private Sub SetItemRows(ByVal stockItemID As Integer)
    End Sub

    Private Sub StyleStockItem(ByVal nRow As Integer, Optional ByVal IA As DRADEREL.InventoryAllocation = Nothing, Optional ByVal setPanelRow As Boolean = True)
    End Sub


#Region "New Panel"
    Private Sub SetAndPositionPanelRow(ByVal dRow As Integer)
    End Sub
#End Region


    Private Sub SetStyleForTaxLedger()
    End Sub

    Private Sub StyleTaxLedgers(ByVal nRow As Integer, Optional ByVal AA As DRADEREL.AccountingAllocation = Nothing)
    End Sub 'StyleTaxLedgers

    Private Sub UpdateGridLedgerWithNewDataTables()
    End Sub 'UpdateGridLedgerWithNewDataTables


    Private Sub UpdateItemRowsAfterTaxCalculation()
    End Sub

    Private Sub UpdateItemSerialNo(ByVal dRow As Integer)
    End Sub


#Region "ULTRAGRID VALIDATION"

    Private Function ValidateLegerGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

    Private Function ValidateNameColumn(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

    Private Function ValidateItemGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

#End Region
#Region "ItemDescriptionColumn Validate"
    Private Function ValidateItemDescriptionColumn(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function
#End Region

    Private Sub frmPOS_New_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub frmPOS_New_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonTender_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonShippingAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmbCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbCustomer_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub cmbCustomer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmbCustomer_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub

    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grdItem_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub

    Private Sub grdItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub frmPOS_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub pnlQuickAccessButtons_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Panel3_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtPOSCustomer_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub

    Private Sub ButtonHold_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonRecall_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmbCommission_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbCommission_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub PosButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub bbiPOSPayment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub bbiSalesByCategory_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub bbiSalesByCustomer_Product_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub bbiSalesByProduct_User_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub bbiTodaysSales_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub bbiSalesByAgentSalesPerson_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub ShowSuperNotifyWindow(ByVal Title As String, ByVal Message As String)
    End Sub

    Private Sub txtNarration_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub txtNarration_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub

    Private Sub pnlTop_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub cboItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Function FillItemInGrid() As Boolean
    End Function

    Private Sub FillUserDescription(ByVal IA As DRADEREL.InventoryAllocation, ByVal Desc As String)
    End Sub

    Private Sub cboItem_ProcessEnterKey(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub

    Private Sub FocusTaxLedgerGrid()
    End Sub

    Private Sub grdItem_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grdItem_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grdItem_PrepareViewStyleInfo(ByVal sender As Object, ByVal e As GridPrepareViewStyleInfoEventArgs)
    End Sub

    Private Sub grdItem_PushButtonClick(ByVal sender As Object, ByVal e As GridCellPushButtonClickEventArgs)
    End Sub

    Private Sub ActivateAmountColumn(ByVal iRow As Integer)
    End Sub

    Private Sub ToggleMarkReturn(ByVal dRow As Integer)
    End Sub

    Private Function QuantityChange(ByVal dRow As Integer, ByVal ActualQty As Boolean, ByVal Increament As Boolean) As Boolean
    End Function

    Private Function QuantityChange(ByVal Increament As Boolean) As Boolean
    End Function

    Private Sub grdItem_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub cmdCreateNewCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmdFindStockItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub GetSavedMoney()
    End Sub

    Private Sub frmPOS_New_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Signature for FillMSRDetailsInPOSPayment handlers: no parameters and no return value.
    ''' </summary>
    Public Delegate Sub FillMSRDetailsInPOSPaymentEventHandler()

    ''' <summary>Asks whether to delete the voucher; True on Yes.</summary>
    Private Function ConfirmDelete() As Boolean
        ' Only a Yes answer returns True; No returns False and Delete stops. The dialog title is
        ' the form's current Text, which after Show123 includes the last progress message, e.g.
        ' "Voucher - Saving..".
        Return BELMEVELMessageBox.Show("Delete this voucher?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    ''' <summary>An open SqlClient connection to the company database (the ADO one's, without its provider).</summary>
    Private Function GetSQLConnection() As SqlConnection
        ' Splits the shared connection string on semicolons and drops each part whose trimmed text
        ' starts with Provider= in any letter case, because SqlConnection rejects that keyword.
        ' Example: "Provider=P;Data Source=S;Initial Catalog=C" becomes "Data Source=S;Initial
        ' Catalog=C". A string without a Provider part passes through unchanged.
        Dim parts = BELMEVELConnection.belmevelDBconn.ConnectionString.Split(";"c).Where(Function(p) Not p.Trim().StartsWith("Provider=", StringComparison.OrdinalIgnoreCase))
        Dim cnn As New SqlConnection(String.Join(";", parts))
        ' Opened here, so callers receive a live connection and must close and dispose it
        ' themselves, as Delete does in its Finally block. A failure to open throws to the caller.
        cnn.Open()
        Return cnn
    End Function

    ''' <summary>Clears the screen for a new voucher.</summary>
    Private Sub InitNew()
        ' Delete calls this last, after the database row and the base record are gone.
        EmptyFill()
    End Sub

    ''' <summary>Drops the item, ledger and unit lists read for the screen, so the next use reads them afresh.</summary>
    Private Sub RefreshCache()
        ' Setting the fields to Nothing reloads nothing by itself. The next code that needs one of
        ' these tables has to see the Nothing and read it again.
        dtItemName = Nothing
        dtLedgerName = Nothing
        dtUnitsforConversion = Nothing
    End Sub

    ''' <summary>Shows the message of the step under way (e.g. "Saving..") in the title bar.</summary>
    Private Sub Show123(ByVal message As String, ByVal caption As String)
        ' ProgressMessage receives the bare message, while Text becomes caption & " - " & message.
        ' That replaces the previous title rather than appending to it, so Save's call yields
        ' "Voucher - Saving..".
        ProgressMessage = message
        Text = caption & " - " & message
    End Sub
End Class
