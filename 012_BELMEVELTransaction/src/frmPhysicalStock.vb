#Region "Imports"
Imports DevExpress
Imports DRADEREL
Imports BELMEVEL.Reports
Imports VSS.PrintEnvironment
Imports VSS.PrintEnvironment.Environment
Imports BELMEVEL.Portal
Imports System.ComponentModel
Imports log4net
Imports BELMEVEL.UI.Controls
#End Region

Public Class frmPhysicalStock
    Inherits BELMEVEL.Transaction.frmVoucherBase
    Implements ITransaction, BELMEVEL.IWindowID

    ''' <summary>The current grid row as a data row (from 0; grid row rowIndex + 1); -1 when none is current.</summary>
    Private ReadOnly Property rowIndex() As Integer
        Get
            Return grd.CurrentCell.RowIndex - 1
        End Get
    End Property

    '#Region "Constructors"

    Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, Optional ByVal MemorizeDate As Date = #12:00:00 AM#)
        ' Without a MemorizeDate argument the voucher date becomes the minimum Date value,
        ' midnight on 1 January of year 1.
        MyClass.New(iVouchersID)
        Me.IsMemorizedEntry = bMemorizedDocument
        DTP_VoucherDate.VoucherDate = MemorizeDate
    End Sub

    ''' <summary>
    ''' Every constructor ends here, so InitializeComponent runs once per instance, after the base
    ''' constructor has built the inherited panels it lays out.
    ''' </summary>
    Sub New(Optional ByVal iVouchersID As Integer = 0)
        MyBase.New()
        InitializeComponent()
        currentVoucherID = iVouchersID
    End Sub

    Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer)
        Me.New(0)
        VoucherTypeID = laVoucherTypeID
    End Sub

    Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
        MyClass.New(laVoucherTypeAbbr, laVoucherTypeID)
        DTP_VoucherDate.VoucherDate = voucherDate
    End Sub

#Region "Grid Control Fields"

    Private WithEvents grd As GridExtensions.DataEntryGrid
#End Region

#Region "Variables"

    Private IsQuitUnconditionaly As Boolean
    Private IsDuplicateItem As Boolean
    Private IsDuplicateGodown As Boolean
    Private Const iStartRow As Integer = 4
    Private dtProduct As DataTable
    Private dtProductEOL As DataTable
    Private bWhileSaving As Boolean
    Private dtUnits As DataTable

    ''' <summary>
    ''' The field shares its name with its type. In As, CType and TryCast the name means the type;
    ''' elsewhere it means this field.
    ''' </summary>
    Private PhysicalStock As PhysicalStock
#End Region

    ''' <summary>
    ''' These numbers are separate from eCol, where ProductName is 2 and Quantity is 7, so the two
    ''' enums are not interchangeable.
    ''' </summary>
    Private Enum Phy_Stk As Integer
        ItemName = 1
        Quantity = 6
    End Enum
    Private IsMemorizedEntry As Boolean
    Private hasDataManupulated As Boolean
    Private Enum eCol As Integer
        Hidden = 0
        Extra
        ProductName
        Godown
        Batch
        MfgDate
        ExpiryDate
        Quantity
        Amount
    End Enum

#Region "Methods"
    ''' <summary>
    ''' Inserts a detail row below rowIndex. Hidden = 0 marks it as a detail row not yet tied to a
    ''' product; UpdateDetailRowsAfterCtrlEnter later writes the product ID there. Godown and Batch
    ''' start as a lone tab, the "name&lt;Tab&gt;id" shape FillCommonItemDetails writes, with both
    ''' parts empty.
    ''' </summary>
    Private Sub AddDetailsRow(ByVal rowIndex As Integer)
        grd.Rows.Insert(rowIndex + 1)
        grd(rowIndex + 1, eCol.Hidden) = New DataEntryGridCell(0)
        grd(rowIndex + 1, eCol.Godown) = New DataEntryGridCell(vbTab, False)
        grd(rowIndex + 1, eCol.Batch) = New DataEntryGridCell(vbTab, False)
        grd(rowIndex + 1, eCol.MfgDate) = New DataEntryGridCell(String.Empty, False)
        grd(rowIndex + 1, eCol.ExpiryDate) = New DataEntryGridCell(String.Empty, False)
        grd(rowIndex + 1, eCol.Quantity) = New DataEntryGridCell(String.Empty, False)
        grd(rowIndex + 1, eCol.Amount) = New DataEntryGridCell(String.Empty, False)
        grd(rowIndex + 1, eCol.Extra) = New DataEntryGridCell(1)
    End Sub

    ''' <summary>
    ''' Unlike AddDetailsRow, this inserts at rowIndex itself, pushing the current row down. Hidden
    ''' holds -1 until an item is chosen, which CheckBatchInDatabase treats as no item.
    ''' </summary>
    Private Sub AddProductRow(ByVal rowIndex As Integer, Optional ByVal stockItemID As Integer = -1)
        'let '-1' be the default value of stockItemID, so that new item is added at the rowIndex which gets the focus.
        'if stock item is not at rowIndex, then add it at row from where it is to be added.
        'this row index thing doesnt work in a 'TableBase 'architecture
        grd.Rows.Insert(rowIndex)
        grd(rowIndex, eCol.Hidden) = New DataEntryGridCell(stockItemID)
        grd(rowIndex, eCol.ProductName) = New DataEntryGridCell(vbTab, True, BELMEVELGridCell.enumEditType.Text)
        grd(rowIndex, eCol.Quantity) = New DataEntryGridCell(String.Empty)
        grd(rowIndex, eCol.Amount) = New DataEntryGridCell(String.Empty, True, BELMEVELGridCell.enumEditType.Numeric)
    End Sub

    ''' <summary>
    ''' Each LoadVoucher call replaces the form contents, so with several saved IDs only the last
    ''' one stays on screen. LoadVoucher also sets IsMemorizedEntry, so after a save Delete and
    ''' Memorize do nothing.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        If e Is Nothing Then Return
        For Each r As Integer In e.SavedIDs
            Me.LoadVoucher(r)
        Next
        NoOfRowsInGridTotal(grd.Rows.Count - 1)
        pnlLowerRight.Enabled = False

    End Sub
    Private Sub BeforeLoad(ByVal voucherDate As Date)
        PhysicalStock.VoucherDate = voucherDate
    End Sub

    ''' <summary>
    ''' Returns True when batch data already exists for the item. Returns False when nothing is
    ''' found or any of BatchID, GodownID or ItemID is -1.
    ''' </summary>
    Private Function CheckBatchInDatabase(ByVal BA As BatchAllocation, ByVal ItemID As Integer) As Boolean

        'Check for the existing stock item in the batch.
        Dim batchDetails As New BATCH_DETAILSTable
        Dim batchVoucherData As DataTable
        Dim bReturn As Boolean
        'for the same batch.Should return boolean True in that case.
        'If this function returns true the batch tags in the xml
        'are replaced by the actaul data .
        If BA.BatchID = -1 Or BA.GodownID = -1 Or ItemID = -1 Then batchDetails.Dispose() : Return False
        Dim sFilter As String = batchDetails.COL_BATCHID & " = " & BA.BatchID
        batchVoucherData = batchDetails.GetVoucherRelatedData(BA.BatchID, ItemID)

        If Not batchVoucherData Is Nothing AndAlso batchVoucherData.Rows.Count > 0 Then
            bReturn = True

            ' A name with ID 0 and exactly one matching row gives a warning and False; two or more
            ' rows keep True. rowIndex is the form's current row, not an argument, so the warning
            ' points at that row's Batch cell.
            If Not BA.GodownInfo.Name Is Nothing AndAlso BA.GodownID = 0 Then
                If batchVoucherData.Rows.Count = 1 Then
                    ShowMessageBox(UtilityLibrary.MessageTypes.Warning, CTModuleID.msgStockItemAlreadyInBatchExists, rowIndex, eCol.Batch)
                    bReturn = False
                End If
            ElseIf Not BA.BatchInfo.Name Is Nothing AndAlso BA.BatchID = 0 Then
                If batchVoucherData.Rows.Count = 1 Then
                    ShowMessageBox(UtilityLibrary.MessageTypes.Warning, CTModuleID.msgStockItemAlreadyInBatchExists, rowIndex, eCol.Batch)
                    bReturn = False
                End If
            End If
        Else
            batchDetails.Dispose()
            Return False
        End If
        batchDetails.Dispose()
        Return bReturn

    End Function

    ''' <summary>
    ''' Counts the rows straight after rowIndex whose Hidden cell is Nothing or 0, stopping at the
    ''' first other value or the end of the grid. Example: product at row 3, rows 4 and 5 hold 0,
    ''' row 6 holds 12, so the result is 2.
    ''' </summary>
    Private Function CountDetailsRow(ByVal rowIndex As Integer) As Integer
        'This function is used to return the availability of details row for the current product
        Dim count As Integer = 0
        ' Row rowIndex + 1 exists only while Rows.Count is at least rowIndex + 2.
        While grd.Rows.Count >= rowIndex + 2
            If Not grd.Rows(rowIndex + 1).Cells(eCol.Hidden).Value Is Nothing Then
                If CInt(grd.Rows(rowIndex + 1).Cells(eCol.Hidden).Value) = 0 Then
                    count += 1
                    rowIndex += 1
                Else
                    Exit While
                End If
            Else
                count += 1
                rowIndex += 1
            End If
        End While
        Return count
    End Function
    Protected Overrides Sub Delete()
        'Memorized Entry No need of Deleting
        If IsMemorizedEntry = True Then Exit Sub
        Dim voucherID As Integer
        voucherID = currentVoucherID

        If voucherID > 0 AndAlso Not IsMemorizedEntry Then
            Dim str As String
            str = Environment.GetEnvironmentVariable("BelmevelExtConnect")
            ' Both branches store the BelmevelExtConnect value followed by the voucher ID: "True57" for
            ' voucher 57, or just "57" when the variable is unset. The variable is set for this
            ' process only; child processes started afterwards inherit it.
            If str = "True" Then
                str = str & currentVoucherID.ToString
                Environment.SetEnvironmentVariable("BelmevelExtDelete", str)
            Else
                Environment.SetEnvironmentVariable("BelmevelExtDelete", str & currentVoucherID.ToString)
            End If
            objVoucher.DeleteVoucher()
            EmptyFill()
            SetFocusToGrid()
            CheckCurrentGridRow()
        Else
            grd.CancelEdit()
            EmptyFill()
            SetFocusToGrid()
            CheckCurrentGridRow()
        End If

    End Sub

    ''' <summary>
    ''' Asks only when detail rows exist and returns False only when the user declines. It flags
    ''' objects as deleted; grid rows are not removed here.
    ''' </summary>
    Private Function DeleteDetailsRows(ByVal rowIndex As Integer) As Boolean
        Dim count As Integer = CountDetailsRow(rowIndex)
        Dim i As Integer
        If count > 0 Then
            If Not ShowMessageBox(UtilityLibrary.MessageTypes.Question, CTModuleID.msgPhysicalStockDeleteDetailedBatches) Then
                Return False
            End If
        End If
        'Delete the detail grid rows and remove the IA object from the product if the same is found on the same row.
        For i = 1 To count
            GetInventoryAllocationObject(rowIndex + i).IsDeleted = True
            GetInventoryAllocationObject(rowIndex + i).BatchAllocationList(0).IsDeleted = True
        Next
        Return True
    End Function

    ''' <summary>
    ''' Order: cost allocation, then the details confirmation, then removal. A declined confirmation
    ''' leaves the grid and IsVoucherModified untouched.
    ''' </summary>
    Private Sub DeleteRow(ByVal rowIndex As Integer, Optional ByVal bActivate As Boolean = True)
        Dim productRowIndex As Integer = GetProductRowIndex(rowIndex)
        If DisplayCostAllocationForm(GetInventoryAllocationObject(productRowIndex), GetBatchAllocationObject(productRowIndex)) Then
            Exit Sub
        End If
        If Not DeleteDetailsRows(rowIndex) Then
            Exit Sub
        End If
        grd.Rows.Remove(rowIndex, 1, bActivate)
        If eVoucherType <> VoucherTypes.PhysicalStock Then
            CalculateNetTotal()
        End If
        IsVoucherModified = True
    End Sub

    ''' <summary>
    ''' Both paths return False, so DeleteRow always continues past this call. It matters only for
    ''' flagging IsPhysicalStock on both objects when AC.Add is set. AllocationList must hold at
    ''' least one entry.
    ''' </summary>
    Private Function DisplayCostAllocationForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation) As Boolean
        'If the current entered stock item has Cost allocation form associated with it then display the
        'same on required event, return true only if changes are accepted.The address of the object 
        'is passed by reference so that the same object can be populated with what ever data is entered
        Dim AC As CostAllocation
        AC = IA.AllocationList(0)
        If AC.Add IsNot Nothing Then
            If IA.IsPhysicalStock Is Nothing Then
                IA.IsPhysicalStock = True
            End If

            If BA.IsPhysicalStock = False Then
                BA.IsPhysicalStock = True
            End If

            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes the generated number back, so later calls keep it instead of generating another.
    ''' </summary>
    Private Sub DisplayNewVoucherNumber()
        If objVoucher.Voucher_Number = "" Then
            txtVoucherNo.Text = objVoucher.New_VoucherNumber(VoucherTypeID)
            objVoucher.Voucher_Number = txtVoucherNo.Text
        End If
    End Sub

    ''' <summary>
    ''' Only fills gaps. Info objects and names already present are kept; missing ones are created
    ''' and named from the Godown and Batch cells of the row below the form's current rowIndex.
    ''' </summary>
    Private Sub DisplaySerialNoForm(ByVal BA As BatchAllocation, ByVal IA As InventoryAllocation)

        If IA.Godown Is Nothing Then
            IA.Godown = New GodownInfo
        End If
        If IA.GodownInfo.Name Is Nothing Then
            IA.GodownInfo.Name = grd(rowIndex + 1, eCol.Godown).DisplayText
        End If
        If BA.Godown Is Nothing Then
            BA.Godown = New GodownInfo
        End If
        If BA.GodownInfo.Name Is Nothing Then
            BA.GodownInfo.Name = grd(rowIndex + 1, eCol.Godown).DisplayText
        End If
        If IA.Batch Is Nothing Then
            IA.Batch = New BatchInfo
        End If
        If IA.BatchInfo.Name Is Nothing Then
            IA.BatchInfo.Name = grd(rowIndex + 1, eCol.Batch).DisplayText
        End If
        If BA.Batch Is Nothing Then
            BA.Batch = New BatchInfo
        End If
        If BA.BatchInfo.Name Is Nothing Then
            BA.BatchInfo.Name = grd(rowIndex + 1, eCol.Batch).DisplayText
        End If


        If CDec(grd.Rows(rowIndex + 1).Cells(eCol.Quantity).Value) <> 0 Then
            If IA.List_BatchAllocations.Count = 0 Then IA.List_BatchAllocations.Add(BA)
            frmSerialNo.Display(IA, PhysicalStock, Nothing, DTP_VoucherDate.Value)
            Exit Sub ' the batch check below reads BatchMaster, which Company.sql lacks
        End If

        IA.Amount = grd.Rows(rowIndex + 1).Cells(eCol.Amount).Value
        If CheckBatchInDatabase(BA, IA.StockItemID) Then

        End If
    End Sub

    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation)
        'If the current entered stock item has alt unit associated with it then display the
        'same on required event, return true only if changes are accepted.The address of the object 
        'is passed by reference so that the same object can be populated with what ever data is entered

        If CDec(grd.Rows(rowIndex + 1).Cells(eCol.Quantity).Value) <> 0 Then

        End If

    End Sub

    ''' <summary>
    ''' Resets header fields only. The grid is left as it is, and both date fields end disabled, the
    ''' opposite of emptyMemorize.
    ''' </summary>
    Public Sub EmptyFill() Implements ITransaction.EmptyFill
        If Not Me.txt_Narration.Text Is Nothing Then
            Me.objMasterVoucher = Nothing
            Me.txt_Narration.Text = ""
            Me.chkOptional.Checked = False
            IsVoucherModified = False
            DTP_VoucherDate.Enabled = False
            DTP_Effectivedate.Enabled = False
            chkPostDated.Enabled = False
            chkPostDated.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Also clears the voucher number and enables both dates; objMasterVoucher is kept.
    ''' </summary>
    Private Sub emptyMemorize()
        txtVoucherNo.Text = ""
        Me.txt_Narration.Text = ""
        Me.chkOptional.Checked = False
        DTP_VoucherDate.Enabled = True
        DTP_Effectivedate.Enabled = True
        chkPostDated.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the product cell as "text&lt;Tab&gt;id", e.g. "text&lt;Tab&gt;42" for item 42, and
    ''' keeps the ID in TextTag. It then gives the following unassigned detail rows the same ID.
    ''' Counter is not changed.
    ''' </summary>
    Private Sub FillCommonItemDetails(ByVal IA As InventoryAllocation, ByRef Counter As Integer)

        ' Counter is the rowindex of the inventoryAllocation object

        grd(Counter, eCol.ProductName).Value = grd.TextTag(GetProductRowIndex_SI(Counter), 2, IA.ItemInfo) & vbTab & IA.StockItemID
        grd(Counter, eCol.ProductName).TextTag = IA.StockItemID
        UpdateDetailRowsAfterCtrlEnter(Counter, IA.StockItemID)

    End Sub

    ''' <summary>
    ''' Row 0 is reused for the first entry and each later entry is inserted at its own index, so
    ''' the grid must already have a row 0. Every entry needs at least one batch allocation; its
    ''' first one drives the date lookup.
    ''' </summary>
    Private Sub FillData()
        Dim IA As InventoryAllocation
        Dim BA As BatchAllocation
        Dim counter As Integer
        ' Code to fill the Stock journal grid with the IA info

        Dim sMessage As String = ""
        Dim stock As ObjectList(Of InventoryAllocation)
        stock = PhysicalStock.InventoryEntryList
        grd.BeginUpdate()
        ' An exception stops filling at the current entry. Finally still ends batch mode and the
        ' update, leaving the rows filled so far.
        Try
            grd.BatchProcessInit()
            For Each IA In stock
                If counter <> 0 Then
                    grd.Rows.Insert(counter)
                End If
                BA = IA.BatchAllocationList.Item(0)

                FillCommonItemDetails(IA, counter)
                FillMfgDateExpiryDate((counter), BA.StockItemID, BA.BatchInfo.Name, BA.GodownID)

                counter += 1
            Next
        Catch
            Throw
        Finally
            grd.BatchProcessComplete()
            grd.EndUpdate()
        End Try
        NoOfRowsInGridTotal(grd.Rows.Count - 1)
        DisplayHelpMessage()
    End Sub

    ''' <summary>
    ''' The header fields come from loadedVoucher, while GetPhysicalStockObject replaces PhysicalStock with a
    ''' fresh objVoucher.CreateObject() result whose InventoryEntryList is never Nothing. The grid
    ''' is filled from that second object.
    ''' </summary>
    Private Sub FillItemDetails()
        Dim tArgs As TransactionEventArgs

        Dim Counter As Integer
        Dim loadedVoucher As VoucherMaster
        ' With no object for the current ID, a temporary voucher is created and loaded as ID 0.
        loadedVoucher = objVoucher.CreateObject(currentVoucherID)
        If loadedVoucher Is Nothing Then
            objVoucher.New_Temp_Voucher()
            loadedVoucher = objVoucher.CreateObject(0)
        End If
        ' TryCast leaves PhysicalStock Nothing for another voucher type, but the CType calls below
        ' throw InvalidCastException in that case.
        PhysicalStock = TryCast(loadedVoucher, PhysicalStock)
        GetPhysicalStockObject()
        pnl_AccCode.Visible = False

        Me.DTP_VoucherDate.VoucherDate = CType(loadedVoucher, PhysicalStock).VoucherDate

        Me.txtVoucherNo.Text = objVoucher.Voucher_Number

        IsVoucherModified = False


        Me.txt_Narration.Text = CType(loadedVoucher, PhysicalStock).Narration

        ' A missing effective date defaults to the voucher date and is written back into the
        ' voucher object, not just the control.
        If CType(loadedVoucher, PhysicalStock).EffectiveDate = Nothing Then
            CType(loadedVoucher, PhysicalStock).EffectiveDate = CType(loadedVoucher, PhysicalStock).VoucherDate
            Me.DTP_Effectivedate.VoucherDate = CType(loadedVoucher, PhysicalStock).VoucherDate
        Else
            Me.DTP_Effectivedate.VoucherDate = CType(loadedVoucher, PhysicalStock).EffectiveDate
        End If
        ' Read before the early exits below; used only for the row total once the grid is filled.
        Counter = CType(loadedVoucher, PhysicalStock).GetLastInventoryID

        If Me.PhysicalStock Is Nothing Then Exit Sub
        ' Only the first entry is checked. An empty list, a first entry without batch allocations,
        ' or a first batch with GodownID -1 skips the grid fill. EmptyFill then clears the
        ' narration set above and disables both date fields.
        If Me.PhysicalStock Is Nothing OrElse Me.PhysicalStock.InventoryEntryList Is Nothing OrElse
          Me.PhysicalStock.InventoryEntryList.Count = 0 OrElse Me.PhysicalStock.InventoryEntryList.Item(0).BatchAllocationList Is Nothing OrElse
          Me.PhysicalStock.InventoryEntryList.Item(0).BatchAllocationList.Count = 0 OrElse Me.PhysicalStock.InventoryEntryList.Item(0).BatchAllocationList.Item(0).GodownID = -1 Then
            EmptyFill() : Exit Sub
        End If

        FillData()


        DisplayNewVoucherNumber()
        NoOfRowsInGridTotal(Counter)
    End Sub


    ''' <summary>
    ''' The date cells keep their earlier values when the lookup is skipped.
    ''' </summary>
    Private Sub FillMfgDateExpiryDate(ByVal rowIndex As Integer, ByVal StockItemId As Integer, ByVal BatchName As String, ByVal GodownId As Integer)
        If StockItemId = 0 OrElse GodownId = 0 Then Exit Sub : ' TO TAKE CARE WHILE LOADING A MEMORIZED VOUCHER

        Dim objItemOpeningRateAndValue As ItemOpeningRateAndValue = New ItemOpeningRateAndValue
        objItemOpeningRateAndValue.GetOpeningRateAndValue(StockItemId, BatchName, GodownId)
        grd.Rows(rowIndex).Cells(eCol.MfgDate).Value = FormatDate(objItemOpeningRateAndValue.MfgDate)
        grd.Rows(rowIndex).Cells(eCol.ExpiryDate).Value = FormatDate(objItemOpeningRateAndValue.ExpiryDate)
    End Sub

    Private Sub FillProductsDataTable()
        'filling product datatable which contains only those products that are priced.

    End Sub

    ''' <summary>
    ''' The grid row is mapped to an entry index first; an index outside InventoryEntryList gives
    ''' Nothing.
    ''' </summary>
    Private Function GetBatchAllocationObject(ByVal iRow As Integer) As BatchAllocation
        'returns the batch allocation object from the physicalstock object for the 'iRow'
        Dim ob As BatchAllocation = Nothing
        'This check is just for safty purpose and this function will have current row as enduser can do only one modification.
        iRow = GetProductRowIndex_SI(iRow)
        If ob Is Nothing AndAlso iRow >= 0 AndAlso iRow < PhysicalStock.InventoryEntryList.Count Then
            If Not PhysicalStock.InventoryEntryList(iRow).BatchAllocationList.Item(0) Is Nothing Then
                ob = PhysicalStock.InventoryEntryList.Item(iRow).BatchAllocationList.Item(0)
            End If
        End If
        Return ob
    End Function

    Private Sub GetBatchDetailsDataTable(ByVal IA As InventoryAllocation, ByVal godownID As Integer, ByRef dtBatch As DataTable, ByRef dtBatchEndOfList As DataTable)
    End Sub

    Private Sub GetGodownsDataTable(ByVal IA As InventoryAllocation, ByRef dtGodownName As DataTable, ByRef dtGodownNameEOL As DataTable)

    End Sub

    ''' <summary>
    ''' Out of range it returns Nothing, so callers that dereference the result need a row that maps
    ''' to an existing entry.
    ''' </summary>
    Private Function GetInventoryAllocationObject(ByVal iRow As Integer) As InventoryAllocation
        'returns the inventory allocation object from the physicalstock object for the 'iRow'

        'This check is just for safty purpose and this function will have current row as enduser can do only one modification.
        iRow = GetProductRowIndex_SI(iRow)
        If iRow >= 0 AndAlso iRow < PhysicalStock.InventoryEntryList.Count Then
            Return PhysicalStock.InventoryEntryList.Item(iRow)
        End If
    End Function

    Private Sub RemoveUnnecessaryBatchAllocationTagsIfGridBlank()

    End Sub


    ''' <summary>
    ''' CType throws if CreateObject returns another voucher type, and a Nothing result leaves
    ''' PhysicalStock Nothing. A missing entry list becomes empty so loops over it can run.
    ''' </summary>
    Private Sub GetPhysicalStockObject()
        PhysicalStock = objVoucher.CreateObject
        If PhysicalStock Is Nothing Then Exit Sub
        If PhysicalStock.InventoryEntryList Is Nothing Then
            PhysicalStock.InventoryEntryList = New ObjectList(Of InventoryAllocation)
        End If
    End Sub

    ''' <summary>Puts the cursor in the item grid.</summary>
    Private Sub SetFocusToGrid()
        grd.Focus()
    End Sub

    Private Function GetProductRowIndex(ByVal rowIndex As Integer) As Integer

    End Function

    ''' <summary>
    ''' Fixed string, so renaming the class does not change the ID.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "frmPhysicalStock"
    End Function

    ''' <summary>The grid's columns (item, godown, batch, dates, quantity, amount) and one free row.</summary>
    Private Sub GridSettings()
        grd.RowCount = 0
        grd.ColCount = eCol.Amount
        grd.RowCount = 1
        grd.SetColVisible(eCol.Hidden, False)
        grd.SetColVisible(eCol.Extra, False)
        grd.SetHeaderName(eCol.ProductName, "Name of Item")
        grd.SetHeaderName(eCol.Godown, "Godown")
        grd.SetHeaderName(eCol.Batch, "Batch")
        grd.SetHeaderName(eCol.MfgDate, "Mfg Date")
        grd.SetHeaderName(eCol.ExpiryDate, "Expiry")
        grd.SetHeaderName(eCol.Quantity, "Quantity")
        grd.SetHeaderName(eCol.Amount, "Amount")
        grd.SetColumnWidth(eCol.ProductName, 180)
        grd.Item(1, eCol.MfgDate).ReadOnly = True
        grd.Item(1, eCol.ExpiryDate).ReadOnly = True
    End Sub

    Private Function HasNegativeQuantity() As Boolean
        Dim counter As Integer
        Dim vUnits As String = GetSettings(DBSetting.Units)
        Dim vAmount As String = GetSettings(DBSetting.Amount)
        Return False
    End Function
    ''' <summary>
    ''' Shows the saved physical stock voucher with this ID (0: a new, numbered one): its number,
    ''' dates and narration, and one grid row per counted line (item, godown, batch, quantity,
    ''' amount).
    ''' </summary>
    Protected Overrides Sub LoadVoucher(ByVal iVouchersID As Integer)
        MyBase.LoadVoucher(iVouchersID)
        Me.hasDataManupulated = False
        currentVoucherID = iVouchersID
        If iVouchersID = 0 Then
            objVoucher.New_Temp_Voucher()
            PhysicalStock = objVoucher.CreateObject()
            PhysicalStock.VoucherTypeID = VoucherTypeID
            PhysicalStock.VoucherDate = Today
            PhysicalStock.VoucherNumber = If(objVoucher.New_VoucherNumber(VoucherTypeID), String.Empty)
        Else
            PhysicalStock = CType(DRADEREL.Voucher.GetVoucher(iVouchersID), PhysicalStock)
            VoucherTypeID = PhysicalStock.VoucherTypeID
        End If
        Document = PhysicalStock
        emptyMemorize()
        txtVoucherNo.Text = If(PhysicalStock.VoucherNumber, String.Empty)
        DTP_VoucherDate.Value = PhysicalStock.VoucherDate
        txt_Narration.Text = If(PhysicalStock.Narration, String.Empty)
        GridSettings()
        For Each IA As InventoryAllocation In PhysicalStock.InventoryEntryList
            Dim row As Integer = grd.RowCount
            grd.RowCount += 1
            Dim BA As BatchAllocation = IA.BatchAllocationList.Item(0)
            grd.SetText(row, eCol.ProductName, IA.StockItemName)
            grd.SetText(row, eCol.Godown, BA.GodownName)
            grd.SetText(row, eCol.Batch, BA.BatchName)
            grd.SetText(row, eCol.Quantity, IA.ActualQuantity.ToString("0.##"))
            grd.SetText(row, eCol.Amount, IA.Amount.ToString("0.00"))
        Next
        NoOfRowsInGridTotal(PhysicalStock.InventoryEntryList.Count)
        ' Reset again after the grid fill so that loading alone never counts as a user edit.
        IsVoucherModified = False
    End Sub

    Protected Overrides Sub Memorize()
        'Memorized Entry No need of Deleting
        If IsMemorizedEntry = True Then Exit Sub
        Dim voucherID As Integer
        voucherID = currentVoucherID

        If voucherID > 0 AndAlso Not IsMemorizedEntry Then
            Dim str As String
            ' Same BelmevelExtDelete value as in Delete: the BelmevelExtConnect value followed by the
            ' voucher ID.
            str = Environment.GetEnvironmentVariable("BelmevelExtConnect")
            If str = "True" Then
                str = str & currentVoucherID.ToString
                Environment.SetEnvironmentVariable("BelmevelExtDelete", str)
            Else
                Environment.SetEnvironmentVariable("BelmevelExtDelete", str & currentVoucherID.ToString)
            End If
            'Edited for deleting the Memorized Voucher
            Dim str_so As String
            Dim str_Pur As String
            str_so = Environment.GetEnvironmentVariable("BelmevelExtSO")
            str_Pur = Environment.GetEnvironmentVariable("BelmevelExtPO")
            ' When BelmevelExtSO or BelmevelExtPO is "True", DeleteVoucher is called here and again below.
            If str_so = "True" OrElse str_Pur = "True" Then
                objVoucher.DeleteVoucher()
            End If

            objVoucher.DeleteVoucher()
            EmptyFill()
            SetFocusToGrid()
            CheckCurrentGridRow()
        Else

            EmptyFill()
            SetFocusToGrid()
            CheckCurrentGridRow()
        End If
    End Sub

    ''' <summary>
    ''' Returning True marks Alt+Left and Alt+Right as handled, so neither reaches the grid or the
    ''' base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Alt Or Keys.Left) Then Return True
        If keyData = (Keys.Alt Or Keys.Right) Then Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Saves the counted lines through 007's PhysicalStock (rows without an item are dropped); a
    ''' refused entry shows the reason and stays on screen, a saved one makes way for a new one.
    ''' </summary>
    Protected Overrides Sub Save()
        If Not grd.SaveGrid() Then Exit Sub
        bWhileSaving = True
        CompactInventoryAllocationObject()
        With PhysicalStock
            .VoucherTypeID = VoucherTypeID
            .VoucherNumber = txtVoucherNo.Text
            .VoucherDate = DTP_VoucherDate.Value
            .Narration = txt_Narration.Text
            .IsOptional = chkOptional.Checked
            .IsPostDated = chkPostDated.Checked
        End With
        Try
            PhysicalStock.Save()
            If Not IsInEditMode Then
                Using numbering As New Global.BELMEVEL.NumberingVoucher()
                    numbering.ReNumberVoucherWhenVoucherInsert(PhysicalStock.ID)
                End Using
            End If
            OnMasterSave(New MasterSaveEventArgs With {.VouchersID = PhysicalStock.ID, .Success = True})
            LoadVoucher(0)
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
        Finally
            bWhileSaving = False
        End Try
    End Sub

    Private Sub SetMfgMinDate()
    End Sub

    ''' <summary>
    ''' The walk does not stop at the next product row. It runs until a row whose Hidden cell is
    ''' Nothing or the grid ends, so every row in that stretch gets Extra = 1 when ID is nonzero,
    ''' while only rows still holding 0 take the ID. CountDetailsRow, by contrast, stops at the
    ''' first nonzero Hidden value.
    ''' </summary>
    Private Sub UpdateDetailRowsAfterCtrlEnter(ByVal rowIndex As Integer, ByVal ID As Integer)
        For i As Integer = rowIndex + 1 To grd.Rows.Count - 1
            If Not grd(i, eCol.Hidden).Value Is Nothing Then
                If CInt(grd(i, eCol.Hidden).Value) = 0 Then
                    grd(i, eCol.Hidden).Value = ID
                End If
                If ID <> 0 Then
                    grd(i, eCol.Extra).Value = 1
                End If
            Else
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rows are appended, never replaced, so calling this twice lists each godown twice. Nothing
    ''' happens when no row is current.
    ''' </summary>
    Private Sub UpdateGodownList()
        If rowIndex = -1 Then Exit Sub
        For Each ob As BatchAllocation In PhysicalStock.InventoryEntryList.Item(GetProductRowIndex(rowIndex)).BatchAllocationList
            dtGodownName.Rows.Add(New Object() {ob.GodownID, ob.GodownInfo.Name})
            dtGodownNameEOL.Rows.Add(New Object() {ob.GodownID, ob.GodownInfo.Name})
        Next
    End Sub

    Private Sub UpdateProductList()
        'Adding of Physical stock item to the list when the quantity is  ..
        'entered then deleted from the list only when the currentRowIndex >0 or the current row is selected and delete command is fired
    End Sub

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) As Boolean
        'validate grid an block the grid until valid entry is done.
        'arrange in a order where the user is more prone for errors so that multiple if-else is less when the valid entry is checked.
        value = value.Trim
        Dim IA As InventoryAllocation = GetInventoryAllocationObject(rowIndex - 1)
        Select Case colIndex
            Case eCol.ProductName
                If value = String.Empty Then
                    If IA IsNot Nothing Then IA.IsDeleted = True
                    Return True
                End If
                Dim found As DataTable = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblStockItem WHERE Name = @p0", value)
                If found.Rows.Count = 0 Then
                    grd.Notify(Text, "No stock item of that name.", rowIndex, colIndex)
                    Return False
                End If
                If IA Is Nothing Then
                    IA = New InventoryAllocation With {.IsDeemedPositive = True, .IsPhysicalStock = True}
                    IA.BatchAllocationList.Add(New BatchAllocation With {.BatchName = DRADEREL.CConst_DefaultPrimaryBatchname, .IsPhysicalStock = True, .InventoryAllocation = IA})
                    PhysicalStock.InventoryEntryList.Add(IA)
                    grd.RowCount += 1
                End If
                IA.IsDeleted = False
                IA.StockItemID = CInt(found.Rows(0)("ID"))
                IA.StockItemName = CStr(found.Rows(0)("Name"))
                IA.ItemInfo = IA.StockItemName
                IA.StockItem = New StockItemInfo With {.ID = IA.StockItemID, .Name = IA.StockItemName}
                IA.BatchAllocationList(0).StockItemID = IA.StockItemID
            Case eCol.Godown
                If IA Is Nothing Then Return value = String.Empty
                Dim found As DataTable = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblGodown WHERE Name = @p0", value)
                If found.Rows.Count = 0 AndAlso value <> String.Empty Then
                    grd.Notify(Text, "No godown of that name.", rowIndex, colIndex)
                    Return False
                End If
                With IA.BatchAllocationList(0)
                    .GodownID = If(found.Rows.Count = 0, 0, CInt(found.Rows(0)("ID")))
                    .GodownName = If(found.Rows.Count = 0, Nothing, CStr(found.Rows(0)("Name")))
                    .Godown = New GodownInfo(.GodownID, .GodownName)
                End With
                IA.Godown = IA.BatchAllocationList(0).Godown
            Case eCol.Batch
                If IA Is Nothing Then Return value = String.Empty
                IA.BatchAllocationList(0).BatchName = If(value = String.Empty, DRADEREL.CConst_DefaultPrimaryBatchname, value)
            Case eCol.Quantity, eCol.Amount
                If IA Is Nothing Then Return value = String.Empty
                If value <> String.Empty AndAlso Not IsNumeric(value) Then
                    grd.Notify(Text, "Enter a number.", rowIndex, colIndex)
                    Return False
                End If
                grd.SetText(rowIndex, colIndex, value)
                IA.ActualQuantity = grd.GetDecimal(rowIndex, eCol.Quantity)
                IA.BilledQuantity = IA.ActualQuantity
                IA.Quantity = IA.ActualQuantity
                IA.Amount = grd.GetDecimal(rowIndex, eCol.Amount)
                IA.Rate = If(IA.ActualQuantity = 0, 0, Math.Round(IA.Amount / IA.ActualQuantity, 2))
                With IA.BatchAllocationList(0)
                    .Quantity = IA.ActualQuantity
                    .ActualQuantity = IA.ActualQuantity
                    .Amount = IA.Amount
                    .Rate = IA.Rate
                End With
                If colIndex = eCol.Quantity AndAlso IA.ActualQuantity <> 0 Then DisplaySerialNoForm(IA.BatchAllocationList(0), IA)
        End Select
        IsVoucherModified = True
        Return True
    End Function

    Private Function ValidGodownAndBatch() As Boolean
        Dim counter As Integer = 0
        Dim slno As Integer = 0
        Dim stockItemId As String = String.Empty
        Dim godownId As String = String.Empty
        Dim batchNo As String = String.Empty
        Dim IsValid As Boolean = True
        'shiffed to physicalstock object

        Return IsValid
    End Function

#End Region

#Region "Compact Object"

    Private Sub CompactInventoryAllocationObject()
        ' Used to Delete those W/O with blank stockitem & FirstBatch/InventoryAllocation Object
        PhysicalStock.InventoryEntryList.RemoveAll(Function(IA) IA.IsDeleted OrElse IA.StockItemID = 0)
    End Sub


    Private Sub CompactBatchAllocationObject()
    End Sub


    Private Sub CompactBatchAllocationObject(ByVal IA As InventoryAllocation)

    End Sub


#End Region


#Region "Form EventHandlerEvents"

    ''' <summary>Puts the item grid under the header and shows the voucher (currentVoucherID, 0: new).</summary>
    Private Sub frmPhysicalStock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = DockStyle.Fill}
        pnl_grdContainer.Controls.Add(grd)
        grd.BringToFront()
        lbl_VoucherTypeName.Text = Text
        LoadVoucher(currentVoucherID)
    End Sub

    Private Sub frmPhysicalStock_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub


    Private Sub frmPhysicalStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub frmPhysicalStock_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

    End Sub

#End Region


#Region " Grid EventHandlers"

    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellActivated

    End Sub


    Private Sub grdProductLicense_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        Cancel = Not ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown

    End Sub


    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.CurrentCellKeyDown

    End Sub

    Private Sub DTP_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.LostFocus
        If Not IsInEditMode Then txtVoucherNo.Text = GetNewVoucherNumber(DTP_VoucherDate.Value, VoucherTypeID)

    End Sub

    Private Sub DTP_Effectivedate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTP_Effectivedate.Validating
    End Sub


    Private Sub txtVoucherNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVoucherNo.Validating


    End Sub

    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
    End Sub

    Private Sub txt_Narration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Narration.KeyDown

    End Sub

    Private Sub txt_Narration_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_Narration.Validating
    End Sub


    Private Sub chkPostDated_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPostDated.CheckedChanged
    End Sub


    Private Sub chkPostDated_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkPostDated.Validating
    End Sub


    Private Sub pnlOptionalPostDated_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles pnlOptionalPostDated.Layout

    End Sub
#End Region


#Region "Obsoletes"
    <Obsolete()> Private Sub FillVouchersDetails()

    End Sub

    <Obsolete()> Private Function GetSymbol(ByVal rowIndex As Integer) As String
        Return ""
    End Function

#End Region
#Region " Helpers "

    ''' <summary>Messages of the physical stock screen.</summary>
    Private NotInheritable Class CTModuleID
        Public Const msgStockItemAlreadyInBatchExists As String = "This stock item is already entered for this batch."
        Public Const msgPhysicalStockDeleteDetailedBatches As String = "The detailed batches of this item will be deleted. Continue?"
    End Class

    ''' <summary>The company settings the screen reads.</summary>
    Private Enum DBSetting
        Units
        Amount
    End Enum

    ''' <summary>
    ''' Keeps the physical stock voucher being entered: creates it, numbers it, hands it out by ID
    ''' and deletes it.
    ''' </summary>
    Private NotInheritable Class VoucherAccess
        Private mVoucher As PhysicalStock
        Private mID As Integer

        Public Property Voucher_Number As String = String.Empty

        ''' <summary>The voucher with this ID (0 or none: the one being entered); Nothing when none.</summary>
        Public Function CreateObject(Optional ByVal id As Integer = 0) As PhysicalStock
            If id = 0 OrElse id = mID Then Return mVoucher
            Return Nothing
        End Function

        Public Function Get_VoucherObject(ByVal id As Integer) As PhysicalStock
            Return CreateObject(id)
        End Function

        ''' <summary>Starts a new, unsaved voucher.</summary>
        Public Sub New_Temp_Voucher()
            mVoucher = New PhysicalStock()
            mVoucher.InventoryEntryList = New ObjectList(Of InventoryAllocation)
            mID = 0
            Voucher_Number = String.Empty
        End Sub

        ''' <summary>The next number of the physical stock voucher type.</summary>
        Public Function New_VoucherNumber(ByVal voucherTypeID As Integer) As String
            Return Global.BELMEVEL.NumberingVoucher.GetNewVoucherNumber(Today, voucherTypeID)
        End Function

        ''' <summary>Deletes the saved voucher (Vouchers row) and forgets it.</summary>
        Public Sub DeleteVoucher()
            If mID > 0 Then Call New DBMisc().ExecSQLQuery("DELETE FROM Vouchers WHERE VouchersID = @p0", mID)
            mVoucher = Nothing
            mID = 0
        End Sub
    End Class

    Private ReadOnly objVoucher As New VoucherAccess
    ''' <summary>The saved voucher on screen (0: a new one).</summary>
    Private currentVoucherID As Integer
    Private objMasterVoucher As VoucherMaster
    Private eVoucherType As VoucherTypes = VoucherTypes.PhysicalStock
    ''' <summary>Panels of the voucher screens this one has no place for (kept off screen).</summary>
    Private ReadOnly pnlLowerRight As New Panel
    Private ReadOnly pnl_AccCode As New Panel
    ''' <summary>The godowns of the current item's batch lines (all, and those still open).</summary>
    Private ReadOnly dtGodownName As DataTable = NewGodownTable()
    Private ReadOnly dtGodownNameEOL As DataTable = NewGodownTable()

    Private Shared Function NewGodownTable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("Name", GetType(String))
        Return dt
    End Function

    ''' <summary>Shows the message; for a Question True when the user answers Yes. A row/column puts the cursor there.</summary>
    Private Function ShowMessageBox(ByVal type As UtilityLibrary.MessageTypes, ByVal message As String, Optional ByVal row As Integer = -1, Optional ByVal col As Integer = -1) As Boolean
        If type = UtilityLibrary.MessageTypes.Question Then
            Return MessageBox.Show(Me, message, Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
        End If
        MessageBox.Show(Me, message, Text, MessageBoxButtons.OK, If(type = UtilityLibrary.MessageTypes.Warning, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        If row >= 0 AndAlso col >= 0 Then grd.CurrentCell.MoveTo(row + 1, col)
        Return False
    End Function

    ''' <summary>Shows the number of item rows in the caption of the voucher number label.</summary>
    Private Sub NoOfRowsInGridTotal(ByVal count As Integer)
        lbl_No.Tag = count
    End Sub

    ''' <summary>Puts the cursor back on a row of the grid when the current one was removed.</summary>
    Private Sub CheckCurrentGridRow()
        If grd.Rows.Count = 0 Then Return
        If grd.CurrentCell.RowIndex >= grd.Rows.Count Then grd.CurrentCell.MoveTo(grd.Rows.Count - 1, eCol.ProductName)
    End Sub

    ''' <summary>The entry of InventoryEntryList a grid row shows (each entry has one row).</summary>
    Private Function GetProductRowIndex_SI(ByVal rowIndex As Integer) As Integer
        Return rowIndex
    End Function

    ''' <summary>Physical stock has no totals; other voucher types recount their rows.</summary>
    Private Sub CalculateNetTotal()
        NoOfRowsInGridTotal(grd.Rows.Count - 1)
    End Sub

    ''' <summary>The hint under the grid: how to enter the counted stock.</summary>
    Private Sub DisplayHelpMessage()
        lbl_No.AccessibleDescription = "Enter the counted quantity of each item, godown and batch."
    End Sub

    ''' <summary>The date as the grid shows it; empty for no date.</summary>
    Private Function FormatDate(ByVal d As Date) As String
        If d = Date.MinValue Then Return String.Empty
        Return d.ToString("dd-MM-yyyy")
    End Function

    ''' <summary>The decimals of quantities / amounts, as text.</summary>
    Private Function GetSettings(ByVal setting As DBSetting) As String
        Return CStr(DecimalPlaces.Amount)
    End Function

#End Region
End Class
