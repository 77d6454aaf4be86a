' Enters a manufacturing journal: one product made, taken from the product, godown and batch
' combos and the quantity box, and the components consumed, entered as rows of grd1. On Load,
' BeforeLoad binds the item and godown lists, then LoadVoucher builds MfgJournal, either new or
' read back, and FillItemDetails spreads its lines onto the screen. Each edited grid cell goes
' through ValidateGrid, which keeps that row's component line in the Tag of its ItemName cell and
' refreshes the cost total through GridTotal. Save commits the grid, rebuilds MfgJournal from the
' screen through GetMfgJournalObject, saves it, renumbers a new voucher and clears the screen for
' the next entry. The product's line is valued at the sum of the component amounts, so its rate is
' that total divided by the quantity made.
Imports BELMEVEL.OS
Imports DRADEREL
Imports TPPIAPI
Imports BELMEVEL.Folder
Imports BELMEVEL.ApplicationFeatures

Partial Public Class frmManufacturingJournal
    Inherits frmVoucherBase
    Implements ITransaction, BELMEVEL.IWindowID, BELMEVEL.ITrackFeatures
#Region "BaseCode"
    Dim bIscontinue As Boolean
    Dim dtItemName As DataTable
    Dim dtComponentItemName As DataTable
    Dim dtLedgerName As DataTable
    Dim dtLedgerNameFirstRow As DataTable 'First Row for the itemDatatable
    Dim dtGodownName As DataTable
    Dim UseExpBatches As Boolean
    Const iStartRow As Integer = 4
    Const S_ACTROW As String = "Actual Row"
    Dim dtLedger As DataTable
    Dim V_GODOWN As String
    Dim HasGodownListUpdate, HasGrid1Product As Boolean
    Dim ValidExpiry As Boolean
    Dim IsMemorizedEntry As Boolean
    Dim MfgJournal As DRADEREL.ManufacturingJournal
    Dim dtBOM As DataTable
    ''' <summary>
    ''' mInventoryINobject, declared below, is the journal's inward line (the product). It is set
    ''' from a loaded journal by FillItemDetails, is cleared by LoadVoucher, and is replaced on
    ''' every save by FillInventoryINObject.
    ''' </summary>
    Dim bCreateMfgJrnlAuto As Boolean
    Dim IsItemAllocationOpened As Boolean
    Dim BOMDict As Dictionary(Of Integer, Decimal)
    Dim IsFirstTime As Boolean
    Dim dQty As Decimal
    Dim hasDataManupulated As Boolean
    Dim mInventoryINobject As InventoryAllocation
    Private Enum Narration_Grid
        NARRATION_GRID_Item = 1
        NARRATION_GRID_Quantity
        NARRATION_GRID_Rate
        NARRATION_GRID_Amount
        NARRATION_GRID_Blank
        NARRATION_GRID_TaxName
        NARRATION_GRID_Blank1
        NARRATION_GRID_Amount1
    End Enum
    ''' <summary>
    ''' Grid column numbers for the component grid. GridLoad1 sets ColCount to Amount (14) and hides
    ''' columns 1 to 10, so these four are the only visible columns.
    ''' </summary>
    Private Enum eCol
        ItemName = 11
        Quantity = 12
        Rate = 13
        Amount = 14
    End Enum
    Private Enum TAX_ECOL
        TAX_ECOL_TaxLedger = 11
        TAX_ECOL_Percentage
        TAX_ECOL_Rate
        TAX_ECOL_Amount
    End Enum
    Private Enum TypeOfDuty
        Additional_Duty = 1
        On_Total_Sales = 2
        Surcharge_On_Tax = 3
        Tax_based_On_Rate = 4
    End Enum
    Private Const SRNO As String = "SRNO"
#End Region

#Region " Windows Constructors "
    ''' <summary>
    ''' The memorized flag is set only after the chained constructor has run InitializeComponent and
    ''' stored the voucher ID.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, Optional ByVal MemorizeDate As Date = #12:00:00 AM#)
        Me.New(iVouchersID)
        IsMemorizedEntry = bMemorizedDocument
    End Sub

    Public Sub New(ByVal iVouchersID As Integer)
        MyBase.New()
        InitializeComponent()
        ' Read by the Load handler, which passes it to LoadVoucher. An ID of 0 opens a new, empty
        ' journal.
        VouchersID = iVouchersID
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer)
        MyBase.New(laVoucherTypeAbbr, laVoucherTypeID)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
        Me.New(laVoucherTypeAbbr, laVoucherTypeID)
        ' StartDateTime becomes the date and the numbering date of a new journal in LoadVoucher.
        StartDateTime = voucherDate
    End Sub
#End Region

    Private Function DisplayCostAllocationForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation) As Boolean

    End Function
    Private Sub AddColumnsToBOMDataTable()
    End Sub
    Private Sub AddRowsToBOMDataTable(ByVal StockItemID As Integer, ByVal QtyManufactured As Decimal)
    End Sub
    Private Sub ArrangeInventoryAllocations()
    End Sub
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)
        ' Only an item master triggers the refresh. The item table is re-read so that the item
        ' just saved is in dtItemName before the product combo is set to its ID.
        If e.IsItemMaster Then
            dtItemName = GetStockItemDataTable()
            UpdateProductList()
            cboProductList.SelectedValue = e.StockItem.ID
            Style_ItemGodownRow(4)
        End If

    End Sub
    Private Sub AutoSaveMfgJrnl(ByVal StockItemID As Integer, ByVal StockItemName As String, ByVal Qty As Decimal, ByVal GodownID As Integer, ByVal GodownName As String, ByVal dRate As Decimal, Optional ByVal BatchName As String = "Primary Batch")


    End Sub
    ''' <summary>The lists of the screen: items (product and components), godowns; the component grid laid out.</summary>
    Private Sub BeforeLoad(ByVal voucherDate As Date)
        ' The component list is filled by the same query as the product list, but into a separate
        ' DataTable. ValidateGrid looks component names up in it.
        dtItemName = GetStockItemDataTable()
        dtComponentItemName = GetComponentsStockItemDataTable()
        dtGodownName = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblGodown ORDER BY Name")
        ' DisplayMember and ValueMember are set before DataSource, so the combos bind on Name and
        ' ID from the start. LoadVoucher and FillItemDetails rely on this when they set
        ' SelectedValue to a stock item ID.
        cboProductList.DisplayMember = "Name"
        cboProductList.ValueMember = "ID"
        cboProductList.DataSource = dtItemName
        cboGodownList.DisplayMember = "Name"
        cboGodownList.ValueMember = "ID"
        cboGodownList.DataSource = dtGodownName
        GridLoad1(False)
    End Sub
    Private Sub CalculateAndPopulateQuantiyAvailable()
    End Sub
    Private Sub CalculateMaximumQuatityCanProduce()

    End Sub
    Private Sub CalculateSalesOrderQuantity()


    End Sub
    Private Sub CalculateTaxLedgersAmountAsPerItemAmount()
    End Sub
    Private Sub Cbo_GodownList_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub Cbo_ProductList_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub Cbo_ProductList_Validating()
    End Sub
    Private Sub CheckBatchParametersLocal(ByVal mItemID As Integer)

    End Sub
    Private Function CheckUserTax(ByVal rowIndex As Integer) As Integer

    End Function

    Private Sub CreateAdditionalDetailsObject(ByVal BA As BatchAllocation, ByVal iRow As Integer)

    End Sub
    Private Sub CreateBatchAllocationObject(ByVal IA As InventoryAllocation)

    End Sub

    Protected Overrides Sub Delete()
        MyBase.Delete()
    End Sub
    Private Sub DeleteRowsIfItemChanged(ByVal dRow As Integer)

    End Sub
    Private Sub DisplayInventoryAllocationForm(ByVal IA As InventoryAllocation)
    End Sub
    Private Function DisplayItemAllocationForm(ByRef dRow As Integer, ByVal IA As InventoryAllocation, ByVal GodownID As Integer) As Boolean

    End Function
    Private Sub DisplayNewVoucherNumber()
    End Sub
    ''' <summary>The serial numbers of an item kept by serial number (frmSerialNo.Display); False when the window was left.</summary>
    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
        ' The window works on the given line within MfgJournal as of the voucher date.
        ' GetMfgJournalObject and ValidateGrid stop when it returns False.
        Return frmSerialNo.Display(IA, MfgJournal, Nothing, DTP_VoucherDate.Value)
    End Function
    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation)

    End Sub
    Public Sub EmptyFill() Implements ITransaction.EmptyFill
    End Sub
    Private Sub emptyMemorize()
    End Sub
    Private Sub EnabledDesabledtxt_Expiry()

    End Sub
    Public Sub FeaturesChanged() Implements BELMEVEL.ITrackFeatures.FeaturesChanged

    End Sub
    Private Sub FillAdditionalDetails()


    End Sub
    Private Sub FillBatchDetailsMfgJrnl()


    End Sub
    Private Sub FillComponentDetails(ByRef lRow As Integer)
    End Sub
    Private Function FillDefault_PriceListRate(ByVal IA As InventoryAllocation) As Decimal

    End Function
    Private Function GetRateForMfgJrnl(ByVal IA As InventoryAllocation) As Decimal

    End Function
    ''' <summary>The journal's lines on screen: its inward line as the product, the outward ones in grd1.</summary>
    Private Sub FillItemDetails(ByVal mjXML As ManufacturingJournal)
        ' Inward lines (IsDeemedPositive) go to the header controls, and outward lines go to grd1.
        ' If a journal held more than one inward line, the last one read would be the one left on
        ' screen and kept in mInventoryINobject.
        For Each IA As InventoryAllocation In mjXML.InventoryAllocations
            If IA.IsDeemedPositive Then
                ' The loaded inward line is kept so that FillInventoryINObject can carry its
                ' serial numbers over to the line it builds on save.
                mInventoryINobject = IA
                cboProductList.SelectedValue = IA.StockItemID
                txt_Qty.Text = IA.ActualQty.ToString("0.##")
                ' Only the first batch line supplies the godown and batch shown, because the
                ' screen holds a single godown and batch for the product.
                If IA.BatchAllocations.Count > 0 Then
                    cboGodownList.Text = IA.BatchAllocations(0).GodownName
                    cboBatchList.Text = IA.BatchAllocations(0).BatchName
                End If
            Else
                ' Each component is written into the last row, which is the free row GridLoad1
                ' leaves, and then a new free row is added. Starting from RowCount 1, two
                ' components land in rows 1 and 2 and RowCount ends at 3.
                Dim row As Integer = grd1.RowCount
                ' The line object is kept in the cell's Tag. GetInventoryOUTObject reads it back
                ' from there, and ValidateGrid edits that same object.
                grd1.Item(row, eCol.ItemName).Tag = IA
                grd1.SetText(row, eCol.ItemName, IA.StockItemName)
                grd1.SetText(row, eCol.Quantity, IA.ActualQty.ToString("0.##"))
                grd1.SetText(row, eCol.Rate, IA.Rate.ToString("0.00"))
                grd1.SetText(row, eCol.Amount, IA.Amount.ToString("0.00"))
                grd1.RowCount += 1
            End If
        Next
    End Sub
    Private Sub FillItemDetails_ForComboItem(ByVal mjXML As ManufacturingJournal)


    End Sub
    Private Sub FillMfgDateAndExpiryDate()

    End Sub
    Private Sub FillProjectDataTableForManufactured()
    End Sub
    Private Function FillProjectDataTableForConsumption() As Object


    End Function
    Private Sub FillQuantityInHand()

    End Sub
    Private Sub FillQuantityRateAsPerComponent(ByVal Rowindex As Integer, ByVal IA As InventoryAllocation, ByVal GodownId As Integer, ByVal BasicQty As Decimal)

    End Sub
    Private Function FillRequiredParametersNew(ByVal ItemID As Integer, Optional ByVal DROW As Integer = 0) As String
    End Function
    Private Sub FillVouchersDetails(ByVal mjXML As ManufacturingJournal)


    End Sub
    Private Function GetAdditionalDetailObject(ByVal iRow As Integer) As AdditionalDetail

    End Function
    Private Function GetClosingQuantity(ByVal StockItemID As Integer) As Decimal
    End Function
    Private Function GetClosingRate(ByVal StockItemID As Integer) As Decimal

    End Function
    Private Sub GetClosingStockValueStockSummary(ByVal endDate As Date, ByVal StockItemID As Integer, ByVal v As BELMEVEL.StockValuation.ValuationMethodFactory)

    End Sub
    Private Sub GetGodownsDataTable(ByVal IA As InventoryAllocation, ByRef dtGodownName As DataTable)

    End Sub
    ''' <summary>The component line of a row of grd1 (Nothing for a row without an item).</summary>
    Private Function GetInventoryOUTObject(ByVal iRow As Integer) As InventoryAllocation
        ' TryCast gives Nothing for an empty Tag or a Tag of any other type. Callers treat Nothing
        ' as a row with no component.
        Return TryCast(grd1.Item(iRow, eCol.ItemName).Tag, InventoryAllocation)
    End Function
    Private Function GetItemRow(ByVal dRow As Integer, ByVal grd As GridExtensions.DataEntryGrid) As Integer

    End Function
    Private Function GetLastSerialNo(ByVal StockItemID As Integer, ByVal BatchName As String, ByVal GodownID As Integer, ByVal VoucherDate As Date) As String

    End Function
    Private Function ValidateCostAndRate() As Boolean

    End Function
    ''' <summary>
    ''' Puts the screen into the journal: header, the product made (inward line: item, godown,
    ''' batch, quantity, valued at the components' cost) and the components consumed (outward
    ''' lines from the product's godown). False (and a message) without a product and quantity.
    ''' </summary>
    Private Function GetMfgJournalObject() As Boolean
        ' The quantity must be numeric and above zero. FillInventoryINObject divides the component
        ' total by it, so this check also guards against a division by zero.
        If cboProductList.SelectedIndex < 0 OrElse Not IsNumeric(txt_Qty.Text) OrElse CDec(txt_Qty.Text) <= 0 Then
            ShowErrorMsgBox("Select the product and the quantity made.")
            Return False
        End If
        ' The inward line is rebuilt from the current screen before the serial number window
        ' opens, because that window works on this new object.
        FillInventoryINObject()
        If Not DisplaySerialNoForm(mInventoryINobject) Then Return False
        With MfgJournal
            .VoucherTypeID = VoucherTypeID
            .VoucherDate = DTP_VoucherDate.Value
            .VoucherNumber = txtVoucherNo.Text
            ' Reference is reached through the DRADEREL.Voucher type, in the same way LoadVoucher
            ' reads it.
            CType(MfgJournal, DRADEREL.Voucher).Reference = txt_ReferenceNo.Text
            ' The lines are cleared before being added again, so saving the same journal more than
            ' once does not duplicate them. The product's line is always the first one added.
            .InventoryAllocations.Clear()
            .InventoryAllocations.Add(mInventoryINobject)
            For r As Integer = 1 To grd1.RowCount
                Dim IA As InventoryAllocation = GetInventoryOUTObject(r)
                ' Rows without a component, such as the free bottom row or a row whose item name
                ' was cleared, are left out of the journal.
                If IA Is Nothing Then Continue For
                ' The names that frmSerialNo.SerialNames reads are captured before the batch lines
                ' are replaced, and are handed to frmSerialNo.Restore once the new batch line is
                ' in place.
                Dim serials As String() = frmSerialNo.SerialNames(IA)
                IA.List_BatchAllocations.Clear()
                ' Each component gets exactly one batch line, in the default primary batch and in
                ' the godown chosen for the product, with the row's quantity, rate and amount.
                IA.List_BatchAllocations.Add(New BatchAllocation With {.BatchName = DRADEREL.CConst_DefaultPrimaryBatchname, .GodownName = cboGodownList.Text, .Quantity = IA.ActualQty, .ActualQuantity = IA.ActualQty, .Rate = IA.Rate, .Amount = IA.Amount})
                frmSerialNo.Restore(IA, serials)
                .InventoryAllocations.Add(IA)
            Next
        End With
        Return True
    End Function
    Private Function GetQuantity(ByVal iItemID As Integer, ByVal cQty As Decimal) As Decimal
    End Function
    Private Function GetRateofItem(ByVal ItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String) As Decimal

    End Function
    Private Function GetStockItemDataTable() As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblStockItem ORDER BY Name")
    End Function
    Private Function GetComponentsStockItemDataTable() As DataTable
        Return GetStockItemDataTable()
    End Function
    Private Sub GetTaxLedgerDataTable()

    End Sub
    <Obsolete()> _
    Private Function GetTotal_For_Tax(ByVal dRow As Integer, ByVal IsCalcTaxOn As Boolean) As Decimal

    End Function
    Private Function GetUnitSymbol(ByVal StockItemID As Integer) As String

    End Function
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
    End Function
    ''' <summary>The components grid: item, quantity, rate and amount (columns 11 to 14), one free row.</summary>
    Private Sub GridLoad1(ByVal IsVoucherClass As Boolean)
        ' With IsVoucherClass True, the grid is left exactly as it is.
        If IsVoucherClass Then Return
        ' Setting RowCount to 0 first drops every existing row. The grid then starts again from a
        ' single free row.
        grd1.RowCount = 0
        grd1.ColCount = eCol.Amount
        grd1.RowCount = 1
        For c As Integer = 1 To eCol.ItemName - 1
            grd1.SetColVisible(c, False)
        Next
        grd1.SetHeaderName(eCol.ItemName, "Components (consumed)")
        grd1.SetHeaderName(eCol.Quantity, "Quantity")
        grd1.SetHeaderName(eCol.Rate, "Rate")
        grd1.SetHeaderName(eCol.Amount, "Amount")
        grd1.SetColumnWidth(eCol.ItemName, 200)
    End Sub
    Private Sub GridLoad2()


    End Sub

    Private Sub GridLoad3()

    End Sub

    ''' <summary>
    ''' bCheck is an optional ByRef. When a caller omits it, VB passes a temporary, and any value
    ''' set here is lost.
    ''' </summary>
    ''' <summary>The components' total, shown as the cost of the quantity made.</summary>
    Private Sub GridTotal(Optional ByRef bCheck As Boolean = False)
        ' The sum covers rows 1 to RowCount. For example, amounts of 120.00 and 30.50 show "Cost
        ' 150.50" and set bCheck to True, while an empty grid shows "Cost 0.00" and sets it to
        ' False.
        Dim total As Decimal = 0
        For r As Integer = 1 To grd1.RowCount
            total += grd1.GetDecimal(r, eCol.Amount)
        Next
        lblNoOfQuantity.Text = "Cost " & total.ToString("0.00")
        bCheck = total > 0
    End Sub
    Private Function IsBlankEntry() As Boolean

    End Function
    Private Function IsDataExists(ByVal StockItemID As Integer, ByVal ItemID As Integer) As Boolean
    End Function
    ''' <summary>Shows the saved journal with this ID (0: a new one): its header, the product made and the components consumed.</summary>
    Protected Overloads Overrides Sub LoadVoucher(ByVal iVoucherId As Integer)
        MyBase.LoadVoucher(iVoucherId)
        ' An ID of 0 gives a new journal dated StartDateTime and numbered for that date and
        ' voucher type. Any other ID is read back and cast, so the ID must belong to a
        ' manufacturing journal or the cast throws.
        MfgJournal = If(iVoucherId = 0, New ManufacturingJournal With {.VoucherTypeID = VoucherTypeID, .VoucherDate = StartDateTime, .VoucherNumber = GetNewVoucherNumber(StartDateTime, VoucherTypeID)}, CType(DRADEREL.Voucher.GetVoucher(iVoucherId), ManufacturingJournal))
        ' Document is pointed at the same object, so the base form and this form work on one
        ' journal.
        Document = MfgJournal
        VoucherTypeID = MfgJournal.VoucherTypeID
        ' If() falls back to an empty string when the stored number or reference is Nothing.
        txtVoucherNo.Text = If(MfgJournal.VoucherNumber, String.Empty)
        DTP_VoucherDate.Value = MfgJournal.VoucherDate
        txt_ReferenceNo.Text = If(CType(MfgJournal, DRADEREL.Voucher).Reference, String.Empty)
        txt_Qty.Text = String.Empty
        cboBatchList.Text = String.Empty
        ' The screen is reset before filling: the grid is cut back to one free row, and the
        ' previous voucher's inward line is dropped so that its serial names cannot carry over.
        GridLoad1(False)
        mInventoryINobject = Nothing
        FillItemDetails(MfgJournal)
        ' GridTotal is called without an argument, so the cost label is refreshed and the Boolean
        ' result is not kept.
        GridTotal()
    End Sub
    Protected Overrides Sub Memorize()
    End Sub
    ''' <summary>The product made as the journal's inward line: item, quantity, godown and batch, valued at the components' total.</summary>
    Private Sub FillInventoryINObject()
        ' The previous inward line's serial names are captured before it is replaced. On the first
        ' build there is no previous line, so an empty array is used.
        Dim serials As String() = If(mInventoryINobject Is Nothing, New String() {}, frmSerialNo.SerialNames(mInventoryINobject))
        Dim total As Decimal = 0
        For r As Integer = 1 To grd1.RowCount
            total += grd1.GetDecimal(r, eCol.Amount)
        Next
        ' The product's amount is the sum of the component amounts. Callers must have checked that
        ' txt_Qty holds a number above zero, because CDec and the division below depend on it.
        mInventoryINobject = New InventoryAllocation With {.IsDeemedPositive = True, .StockItemID = CInt(cboProductList.SelectedValue), .StockItemName = cboProductList.Text, .ActualQty = CDec(txt_Qty.Text), .Amount = total}
        Dim IA As InventoryAllocation = mInventoryINobject
        IA.StockItem = New StockItemInfo With {.ID = IA.StockItemID, .Name = IA.StockItemName}
        IA.BilledQuantity = IA.ActualQty
        IA.Quantity = IA.ActualQty
        ' Math.Round rounds midpoints to even. For a total of 150.50 and a quantity of 4, 37.625
        ' becomes 37.62, while the amount stays at the unrounded total of 150.50.
        IA.Rate = Math.Round(total / IA.ActualQty, 2)
        ' An empty batch box falls back to the default primary batch name. The godown is taken as
        ' the combo's text.
        IA.List_BatchAllocations.Add(New BatchAllocation With {.BatchName = If(cboBatchList.Text = String.Empty, DRADEREL.CConst_DefaultPrimaryBatchname, cboBatchList.Text), .GodownName = cboGodownList.Text, .Quantity = IA.ActualQty, .ActualQuantity = IA.ActualQty, .Rate = IA.Rate, .Amount = total})
        frmSerialNo.Restore(IA, serials)
    End Sub

    Private Function OnValidateGrid2(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal ID As Integer) As Boolean
    End Function
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    End Function
    Private Sub RemoveExistingData()
    End Sub
    Private Sub RemoveRows(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs, ByVal drow As Integer)


    End Sub
    Private Sub RemoveUnnecessaryInventoryOutObjects()


    End Sub
    ''' <summary>Saves the journal through 007's ManufacturingJournal; a refused one shows the reason and stays on screen.</summary>
    Protected Overrides Sub Save()
        ' The grid is committed before GetMfgJournalObject reads it. A failure at either step
        ' leaves the screen as it was, with no save attempted.
        If Not grd1.SaveGrid() OrElse Not GetMfgJournalObject() Then Exit Sub
        Try
            MfgJournal.Save()
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
            Exit Sub
        End Try
        ' Renumbering runs only for a newly inserted voucher. An edited voucher keeps its number.
        If Not IsInEditMode Then
            Using numbering As New Global.BELMEVEL.NumberingVoucher()
                numbering.ReNumberVoucherWhenVoucherInsert(MfgJournal.ID)
            End Using
        End If
        ' Listeners are told of the saved ID before the screen is cleared.
        OnMasterSave(New BELMEVEL.MasterSaveEventArgs With {.VouchersID = MfgJournal.ID, .Success = True})
        ' Reloading with 0 leaves an empty new journal, dated and numbered from StartDateTime,
        ' ready for the next entry.
        LoadVoucher(0)
    End Sub
    Private Sub SetDefaultValues()

    End Sub
    Private Sub SetInventoryObject(ByVal dRow As Integer)

    End Sub
    Private Sub SetSummariesForStockSummary(ByVal v As BELMEVEL.StockValuation.ValuationMethodFactory)
    End Sub
    Private Sub Style_ItemGodownRow(ByVal DROW As Integer)


    End Sub
    Private Sub Style_QuantityRateRow(ByVal dRow As Integer, ByVal mType As String)


    End Sub
    Private Sub Style_TaxLedgers(ByVal DROW As Integer)
    End Sub
    Private Sub StyleFirstRow(ByVal DROW As Integer)


    End Sub

    Private Sub StyleSecondRow(ByVal DROW As Integer, ByVal mType As String)

    End Sub
    Private Sub UpdateGodownList()
    End Sub
    Private Sub UpdateItemRows(ByVal ID As Integer)
    End Sub

    Private Sub UpdateProductList()

    End Sub
    Private Sub UpdateTaxLedgers()


    End Sub
    ''' <summary>
    ''' dRow and dCol are ByRef, as in OnValidateGrid2, so the caller's row and column may differ
    ''' after this call.
    ''' </summary>
    ''' <summary>
    ''' Takes a cell of a component row: an item of that name (a new outward line, with a free row
    ''' below), its quantity and rate (or amount); the amount is quantity x rate. False (and a
    ''' note) for an unknown item or a value that is no number.
    ''' </summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        ' The value is trimmed first, so a name or number surrounded by spaces is matched and
        ' stored without them.
        sValue = sValue.Trim
        Dim IA As InventoryAllocation = GetInventoryOUTObject(dRow)
        If dCol = eCol.ItemName Then
            If sValue = String.Empty Then
                ' Clearing the name removes the row's line. GetMfgJournalObject then skips the
                ' row.
                grd1.Item(dRow, eCol.ItemName).Tag = Nothing
                Return True
            End If
            ' Single quotes are doubled because the name is placed inside a DataTable.Select
            ' filter string. For example, O'Ring becomes Name = 'O''Ring'.
            Dim found As DataRow() = dtComponentItemName.Select("Name = '" & sValue.Replace("'", "''") & "'")
            If found.Length = 0 Then
                grd1.Notify(Text, "No stock item of that name.", dRow, dCol)
                Return False
            End If
            ' A row gets a new outward line the first time an item is named in it. Naming another
            ' item later reuses the same object and only changes its item.
            If IA Is Nothing Then
                IA = New InventoryAllocation With {.IsDeemedPositive = False}
                grd1.Item(dRow, eCol.ItemName).Tag = IA
                ' A free row is added only when the bottom row is filled, so exactly one empty row
                ' stays below the entered components.
                If dRow = grd1.RowCount Then grd1.RowCount += 1
            End If
            IA.StockItemID = CInt(found(0)("ID"))
            IA.StockItemName = CStr(found(0)("Name"))
            IA.StockItem = New StockItemInfo With {.ID = IA.StockItemID, .Name = IA.StockItemName}
            Return True
        End If
        ' In a row without an item, the numeric cells accept only an empty value.
        If IA Is Nothing Then Return sValue = String.Empty
        If sValue <> String.Empty AndAlso Not IsNumeric(sValue) Then
            grd1.Notify(Text, "Enter a number.", dRow, dCol)
            Return False
        End If
        ' The typed value is written into the cell first, so that the GetDecimal reads below see
        ' it.
        grd1.SetText(dRow, dCol, sValue)
        IA.ActualQty = grd1.GetDecimal(dRow, eCol.Quantity)
        IA.BilledQuantity = IA.ActualQty
        IA.Quantity = IA.ActualQty
        ' Typing an amount derives the rate: quantity 3 and amount 10 give 3.333, rounded to 3.33,
        ' and a quantity of 0 gives a rate of 0. Any other column derives the amount from quantity
        ' times rate without rounding: 2.5 at 4.10 gives 10.25.
        If dCol = eCol.Amount Then
            IA.Amount = grd1.GetDecimal(dRow, eCol.Amount)
            IA.Rate = If(IA.ActualQty = 0, 0, Math.Round(IA.Amount / IA.ActualQty, 2))
            grd1.SetText(dRow, eCol.Rate, IA.Rate.ToString("0.00"))
        Else
            IA.Rate = grd1.GetDecimal(dRow, eCol.Rate)
            IA.Amount = IA.ActualQty * IA.Rate
            grd1.SetText(dRow, eCol.Amount, IA.Amount.ToString("0.00"))
        End If
        ' The serial number window opens only when the quantity is changed. Leaving that window
        ' makes the cell fail validation.
        If dCol = eCol.Quantity AndAlso Not DisplaySerialNoForm(IA) Then Return False
        GridTotal()
        Return True
    End Function
    Private Sub ValidateGridBeforeSave()
    End Sub
    Private Sub VisibleUnVisibleControls()
    End Sub
#Region "Form level Events"
    Private Sub frmManufacturingJournal_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub frmManufacturingJournal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists must be bound before LoadVoucher sets the product combo to a stock item ID.
        BeforeLoad(StartDateTime)
        LoadVoucher(VouchersID)
    End Sub
    Private Sub frmManufacturingJournal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub frmManufacturingJournal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd3_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
#Region "Grid KeyDown, ValidateCell and ValidatingonLost Focus"
    Private Sub grd1_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub grd1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd1.ValidateCell
        ' Cancel is the inverse of ValidateGrid, so a rejected value holds the cell. The row and
        ' column are passed ByRef and may differ after the call.
        Cancel = Not ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub
    Private Sub grd1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub

    Private Sub grd1_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub
    Private Sub grd2_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub grd2_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    Private Sub grd2_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd1_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd2_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grd2_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    End Sub
    Private Sub grd2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub grd3_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    Private Sub grd3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
#End Region

#Region "Validating && KeyDown events of the form controls"
    Private Sub Cbo_ProductList_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Cbo_BatchList_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub Cbo_ProductList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub Cbo_GodownList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub
    Private Sub Cbo_BatchList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub

    Private Sub Cbo_ProductList_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub Cbo_ProductList_Validating1(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub Cbo_GodownList_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub Cbo_BatchList_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub txtVoucherNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txt_Expiry_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub txtVoucherNo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txt_Qty_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub txt_Expiry_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub txt_Expiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txt_ReferenceNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub txt_Qty_ProcessTabKey(ByVal forward As Boolean)
    End Sub
    Private Sub txt_Qty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txt_ReferenceNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub DTP_MfdOn_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub DTP_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.Validated
        ' Only a new voucher gets a number recomputed for the chosen date. An edited voucher keeps
        ' the number it was saved with.
        If Not IsInEditMode Then txtVoucherNo.Text = GetNewVoucherNumber(DTP_VoucherDate.Value, VoucherTypeID)
    End Sub

    Private Sub DTP_Effectivedate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub DTP_VoucherDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub pnlOptionalPostDated_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs)

    End Sub

    Private Sub chkOptional_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbProjectM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbProjectC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
#End Region

#End Region

End Class
