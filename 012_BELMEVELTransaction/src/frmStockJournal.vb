' Edits a stock journal voucher in two item grids, grd1 for outward lines and grd2 for inward
' ones. Each visible row is tied to an InventoryAllocation of StockJournal.InventoryAllocations by
' the code written into its hidden first column. On Load the item list, godown and class combos
' are filled, the grids are laid out empty, and LoadVoucher creates or fetches the journal and
' redraws its lines. Each edited cell passes through a ValidateCell handler into ValidateLine,
' which updates the line and then the DrTotal/CrTotal footers. Save copies the header controls
' into the journal, saves it, and reopens the screen on a fresh voucher.
#Region " Imports "
Imports BELMEVEL.DataEntryGridColumns
Imports BELMEVEL.TransactionHelper
Imports log4net
Imports DRADEREL
Imports BELMEVEL.UI.Controls
#End Region

Partial Public Class frmStockJournal
    Inherits frmVoucherBase
    Implements ITransaction, BELMEVEL.IWindowID, ITrackFeatures

    ' Texts the grids are filled with: a zero amount, the space between voucher type and number,
    ' and the separator of the fields of a row's Hidden cell (allocation code, original code, ...).
    Private Const CConst_String_Zero As String = "0"
    Private Const CConst_Space As String = " "
    Private Const Delimiter As Char = "|"c

#Region " Variables & Constants "

    ''' <summary>
    ''' Column positions shared by grd1 and grd2. Hidden (0) holds the row's line code, or
    ''' V_AMOUNTROW on the footer row, and GridLoad makes it invisible. Amount (7) is also the
    ''' column count GridLoad gives the grid.
    ''' </summary>
    Private Enum eCol
        Hidden = 0
        ProductName = 1
        Godown = 2
        Batch = 3
        MfgDate = 4
        ExpiryDate = 5
        Quantity = 6
        Amount = 7
    End Enum
    ''' <summary>
    ''' Logical column numbers, kept apart from the eCol positions. GetGridColIndex maps
    ''' ProductName, Quantity and Amount onto these, so that ValidateGrid's Select Case can match
    ''' them. Rate has no eCol counterpart.
    ''' </summary>
    Private Enum STK_JRNL
        ItemName = 11
        Quantity = 12
        Rate = 13
        Amount = 14
    End Enum

    ''' <summary>
    ''' Marker text for the footer row's Hidden cell. ValidateLine refuses edits to that row,
    ''' SetTotalAmountCol leaves it out of the sum, and HasRow and InsertFinalRowsInGrid1 find the
    ''' row by this text.
    ''' </summary>
    Private Const V_AMOUNTROW As String = "AmountRow"

    ''' <summary>
    ''' Holds the name of the grid the user last worked in. The CurrentCellActivated handlers and
    ''' LogAction set it, and ProcessCmdKey compares it with "grdItem".
    ''' </summary>
    Private ActiveGrid As String
    Private bIscontinue As Boolean
    Private ItemRows As Integer
    Private IsInterGodownTransfer As Boolean
    ''' <summary>
    ''' The first item row. GridLoad hides rows 1 to 3, and ValidateLine refuses any row above this
    ''' one. Several handlers check the same boundary with the literals 3 and 4.
    ''' </summary>
    Private Const iStartRow As Integer = 4
    ''' <summary>
    ''' The stock item rows (ID, Name and, at Load, Unit). ValidateLine looks typed item names up
    ''' here, so the table must be loaded before any cell is validated. DisplayUnitsForm replaces it
    ''' with the table that has no unit column.
    ''' </summary>
    Private dtItemName As DataTable
    Private Const AttachUnit As Boolean = False

    Private Const S_ACTROW As String = "Actual Row"
    Private bWhileSaving As Boolean
    ''' <summary>
    ''' The voucher being edited. LoadVoucher also makes it the base class's Document, and after
    ''' each successful save LoadVoucher(0) replaces it with a new one.
    ''' </summary>
    Private StockJournal As StockJournal
    Private firstTime As Boolean
    Private IsMemorizedEntry As Boolean
    Private IsItemAllocationOpened As Boolean
    Dim hasDataManupulated As Boolean

#End Region

#Region " UI "

#Region " constructors "

    ''' <summary>
    ''' Opens a saved voucher by ID, and Load passes VouchersID on to LoadVoucher, where 0 starts a
    ''' new one. A memorized document sets IsMemorizedEntry, which is what emptyMemorize checks.
    ''' </summary>
    Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, Optional ByVal MemorizeDate As Date = Nothing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        VouchersID = iVouchersID
        IsMemorizedEntry = bMemorizedDocument
    End Sub

    ''' <summary>
    ''' Opens a saved, non-memorized voucher.
    ''' </summary>
    Sub New(ByVal iVouchersID As Integer)
        Me.New(iVouchersID, False)
    End Sub

    ''' <summary>
    ''' Starts a new voucher of the given type. The base class takes the abbreviation and type ID
    ''' before the designer controls are built.
    ''' </summary>
    Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer)
        MyBase.New(laVoucherTypeAbbr, laVoucherTypeID)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Sets mVoucherDate, so a new voucher takes this date instead of today in both Load and
    ''' LoadVoucher.
    ''' </summary>
    Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
        Me.New(laVoucherTypeAbbr, laVoucherTypeID)
        mVoucherDate = voucherDate
    End Sub

#End Region

#End Region

#Region " Methods The Form Overrides "

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

        ' On a successful save with a document ID, the ID, transaction ID and number are zeroed
        ' before the base class sees them. A failed save or a zero ID is passed on unchanged.
        If e.Success = True AndAlso e.DocID <> 0 Then
            e.DocID = 0
            e.TransactionID = 0
            e.VoucherNumber = String.Empty
            MyBase.AfterMasterSave2(e)

        Else
            MyBase.AfterMasterSave2(e)

        End If

    End Sub
    ''' <summary>
    ''' Reorders the journal's lines to follow grd1's rows from iStartRow down. Each row's Hidden
    ''' code finds its line, which moves to index i - 4, so row 4 goes to index 0 and row 5 to index
    ''' 1. Each line also takes the first voucher class when the journal has a class list.
    ''' </summary>
    Private Sub ArrangeInventoryAllocations()
        Dim ia As InventoryAllocation = Nothing
        Dim sIACode As String = String.Empty

        'for some reasons we are taking rows of class not batch. hence wrote a sort of a loop...
        If Me.grd1.Rows.Count > 4 Then
            For i As Int32 = 4 To Me.grd1.Rows.Count - 1

                sIACode = Me.grd1.Item(i, eCol.Hidden).Value

                ia = StockJournal.InventoryAllocations.Item(sIACode)

                ' The check compares the line's current index with the row number i, while the
                ' insert below uses i - 4.
                If Not StockJournal.InventoryAllocations.IndexOf(ia) = i Then
                    StockJournal.InventoryAllocations.Remove(ia)
                    StockJournal.InventoryAllocations.Insert(i - 4, ia)
                End If

                If StockJournal.VoucherClassList IsNot Nothing Then
                    ia.VoucherClass = StockJournal.VoucherClassList.Item(0)
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' Item ID, name and unit symbol, ordered by name. The LEFT JOIN keeps items that have no unit,
    ''' with a null Unit.
    ''' </summary>
    Private Function GetStockItemDataTable() As DataTable
        Return LoadData(SQLQueries.GetStockItems2)
    End Function
    Private Function GetStockItemWithoutUnitDataTable() As DataTable
        Return LoadData(SQLQueries.GetStockItems2NoUnit)
    End Function

    ''' <summary>
    ''' A voucher date inside the application's start and end dates leaves the reference blank. Any
    ''' other date puts "." plus today's date (InputDate) into it. Both grids are then laid out
    ''' empty; the True calls return at once in GridLoad.
    ''' </summary>
    Private Sub BeforeLoad(ByVal voucherDate As Date)
        If voucherDate >= Common.ApplicationStartDate AndAlso voucherDate <= Common.ApplicationEndDate Then
            txt_ReferenceNo.Text = String.Empty
        Else
            txt_ReferenceNo.Text = "." & InputDate
        End If

        GridLoad(grd1, False)
        GridLoad(grd1, True)
        GridLoad(grd2, False)
        GridLoad(grd2, True)

        ' clear appln status message
        Common.SetApplnStatus()

    End Sub

    Private Sub ChangeAddXmlObject(ByRef GrdName As GridExtensions.DataEntryGrid, ByVal rowIndex As Integer, Optional ByVal Qty As Decimal = 0)

    End Sub

    Protected Overrides Sub Delete()

    End Sub

    ''' <summary>
    ''' Drops the row's journal line first. The row clean-up below runs only when dRow is exactly
    ''' two rows below the item row that GetItemRow gives back.
    ''' </summary>
    Private Sub DeleteRowsIfItemChanged(ByVal dRow As Integer, ByVal bIsGrid1 As Boolean)
        Dim dRowTemp As Integer = -1

        '  find voucher class row of this item row
        dRowTemp = GetItemRow(dRow, GetGridFromIsGrid1(bIsGrid1))

        ' delete bill allocations
        DeleteBillAllocations(bIsGrid1, dRow)

        ' Delete final rows only if it is items first row
        If dRowTemp <> -1 AndAlso dRow = dRowTemp + 2 Then
            'delete amount row if present
            If HasRow(V_AMOUNTROW, dRowTemp) Then
                ' HasRow takes dRowTemp ByRef and overwrites it with the footer row's index, so
                ' this deletion and the one below count from the footer row, not from the item
                ' row.
                DeleteRows(bIsGrid1, dRowTemp + 1)
            End If

            ' When iStartRow + 2 (6) is below dRowTemp + 1, DeleteRows narrows the range to that
            ' single row. For example, a footer at row 8 removes only row 9.
            DeleteRows(bIsGrid1, dRowTemp + 1, iStartRow + 2) 'Not to delete for next counter

            ' The totals are summed before the footer is put back, and InsertFinalRowsInGrid1 adds
            ' a footer row only when HasRow no longer finds one.
            SetTotalAmountCol(bIsGrid1)

            InsertFinalRowsInGrid1()

        End If

    End Sub
    ''' <summary>
    ''' ResetTimer is unhooked while the allocation view is open and is re-added in Finally, even
    ''' when an exception is thrown. The current grd1 row is backed up, and a line without a stock
    ''' item raises ApplicationException(E_NeedStockItem) before anything is shown. Returns True
    ''' only when DisplayItemAllocation reports that a godown was chosen.
    ''' </summary>
    Private Function DisplayItemAllocationForm(ByRef dRow As Integer, ByVal IA As InventoryAllocation, ByVal sGodownID As String, ByVal grd As GridExtensions.DataEntryGrid) As Boolean
        RemoveHandler Common.ActivityManager.Activity, AddressOf ResetTimer

        Try

            BackUPValues()
            If IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Throw New ApplicationException(Messages.E_NeedStockItem)
            GetGodownsDataTable(IA, Nothing)
            GetStockItemAllocationChildControls(IA, sGodownID, dRow)

            With ItemAllocationView
                .SingleRowDisplay = False
                .DisplayMember = "Name"
                .ValueMember = "ID"
                ' The code of a batch added in the view is sNew plus the next shared counter
                ' value, for example "New3". Each call advances mNewBatchID.
                .code_New = sNew & GetNewBatchID()
                .code_FieldName = "name"
                .ColumnHeader1 = "Godown"
                .ColumnHeader2 = "Batch"
                .ColumnHeader3 = Me.lbl_MfgMaterial.Text
                Dim reg As BELMEVEL.LicenseManager.RegEntry = BELMEVELReg.GetSubKey("150")
                ' Adding batches in the view is allowed only when registry subkey "150" exists
                ' with ACTIVATED status and automatic batch numbers are switched on.
                .IsAllowBatchAdd = Not reg Is Nothing AndAlso reg.Status = BELMEVELReg.eStatus.ACTIVATED AndAlso Common.IsAutoBatchNo
                .IsInwardAllocation = False

                .Refinfo.BoundTable = Me.dtItemName.Clone
                .Refinfo.BoundColumnHeader1 = "ID"
                .Refinfo.DisplayColumnHeader1 = "DisplayID"
                .Refinfo.BoundColumnHeader2 = "Name"
                .Refinfo.Grid = Me.grd1

                'Calculate Indexes
                .qtyIndex = (Math.Round((Me.grd1.ColCount - 8) / 3)) + 8
                .amountIndex = .qtyIndex + 1
                ' Since amountIndex is qtyIndex + 1, rateIndex always ends equal to qtyIndex.
                .rateIndex = .amountIndex - 1

                .IsDeemedPositive = IA.IsDeemedPositive

            End With

            If DisplayItemAllocation(grd, dRow) = False Then
                Return False
            End If

            Cbo_GodownList.Focus()

            Return True

        Finally
            AddHandler Common.ActivityManager.Activity, AddressOf ResetTimer
        End Try

    End Function

    ''' <summary>
    ''' A new voucher whose number box is hidden gets a fresh number, and the label reads type name,
    ''' a space, then the number. A visible, non-empty box is checked against Regex_VoucherNo. On a
    ''' mismatch an error is shown and the box is focused, but the typed text is still copied into
    ''' the label and Document. A visible empty box changes nothing.
    ''' </summary>
    Private Sub DisplayNewVoucherNumber()
        If Me.Document.ID = 0 AndAlso Me.txtVoucherNo.Visible = False Then
            GetVoucherNumber(True)
            Me.lbl_No.Text = Me.Document.VoucherTypeName + CConst_Space + Me.Document.VoucherNumber
        ElseIf Me.txtVoucherNo.Visible AndAlso Me.txtVoucherNo.Text <> String.Empty Then
            If Not MatchRegex(MsgBoxPrompt_RegExp_VoucherNo, Regex_VoucherNo, Me.txtVoucherNo.Text) Then
                Me.ShowErrorMsgBox(MsgBoxPrompt_RegExp_VoucherNo)
                Me.txtVoucherNo.Focus()
            End If
            Me.lbl_No.Text = Me.Document.VoucherTypeName + CConst_Space + Me.txtVoucherNo.Text
            Me.Document.VoucherNumber = Me.txtVoucherNo.Text
        End If
    End Sub

    ''' <summary>
    ''' Returns the serial number form's answer. ValidateLine cancels a quantity edit when that
    ''' answer is False. The activity timer is unhooked only while the form is open.
    ''' </summary>
    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
        RemoveHandler BELMEVEL.Common.ActivityManager.Activity, AddressOf ResetTimer
        Try

            Return frmSerialNo.Display(IA, Me.Document, Me.Document.VoucherType, Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom))
        Finally
            AddHandler BELMEVEL.Common.ActivityManager.Activity, AddressOf ResetTimer
        End Try

    End Function

    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation)

        ' Does nothing for a missing line or a line without a stock item. Otherwise the item list
        ' is reloaded without units before the godowns are shown.
        If IA Is Nothing OrElse IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Exit Sub
        dtItemName = GetStockItemWithoutUnitDataTable()

        If ItemAllocationView.DisplayGodowns(IA.StockItem, dtItemName) Then
        End If

    End Sub

    ''' <summary>
    ''' Recomputes both side totals when focus leaves the date. Save removes this handler at its
    ''' start and adds it back once at its end.
    ''' </summary>
    Private Sub DTP_VoucherDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ChangeCurrencyFactor()
    End Sub
    ''' <summary>
    ''' Selects the first godown row, which Load makes the "Not Applicable" entry with ID 0.
    ''' </summary>
    Public Sub EmptyFill() Implements ITransaction.EmptyFill
        Cbo_GodownList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Only a memorized entry has the base class's page signature cleared.
    ''' </summary>
    Private Sub emptyMemorize()
        If Me.IsMemorizedEntry Then
            MyBase.PageSignature = String.Empty
        End If
    End Sub


    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub
    ''' <summary>
    ''' For each line, SetStockJournalValue finds the line's last grd2 row and batch count, and
    ''' GetInventoryGodown picks one godown name. That name is then written one row above each grd2
    ''' row whose Godown tag equals the line's code.
    ''' </summary>
    Private Sub FillData()
        Dim SB As SmartList.BatchAllocation
        Dim sName As String = String.Empty
        Dim i As Integer
        Dim sgodowncode As String = String.Empty
        Dim sBillCode As String = String.Empty
        Dim sCostCenterCode As String = String.Empty
        Dim sRef As String = String.Empty
        Dim iLastColumnIndex As Integer
        Dim GodownName As String = String.Empty


        With Me.StockJournal

            For Each ia As InventoryAllocation In .InventoryAllocations
                SB = SetStockJournalValue(ia)
                iLastColumnIndex = SB.RecordIndex
                'Penalty Tax will be made as zero till the logic arrived
                ia.PenaltyTaxRate = 0

                i = iLastColumnIndex
                GetInventoryGodown(.InventoryAllocations, GodownName, i, VoucherTypeStockJournal)
                Dim iSBRowCount As Integer

                iSBRowCount = SB.Count
                ' The scan stops after as many matching rows as the line has batch allocations. A
                ' line with no batches writes nothing.
                For iR As Integer = 0 To Me.grd2.Rows.Count - 1
                    With Me.grd2
                        If ia.Code = .Item(iR, eCol.Godown).Tag AndAlso iSBRowCount > 0 Then
                            Me.grd2.Item(iR - 1, eCol.Godown).Value = GodownName
                            iSBRowCount -= 1
                            If iSBRowCount = 0 Then
                                Exit For
                            End If
                        End If

                    End With
                Next

            Next

        End With


        grd2.Refresh()
    End Sub
    Private Function FillDefault_PriceListRate(ByVal IA As InventoryAllocation) As Decimal
        Return 0
    End Function
    Private Function GetRateForStockJrnl(ByVal IA As InventoryAllocation) As Decimal
        Return 0
    End Function
    Private Sub FillItemDetails(ByVal IAL As List(Of InventoryAllocation), ByVal GrdClass As GridExtensions.DataEntryGrid)

    End Sub
    Private Sub FillProjectDataTable1()

    End Sub
    Private Sub FillProjectDataTable2()

    End Sub
    Private Sub FillVouchersDetails()
        GridLoad3()
    End Sub
    Private Function GetBatchAllocationObject(ByVal iRow As Integer, ByVal GrdClass As GridExtensions.DataEntryGrid) As BatchAllocation
        Return Nothing
    End Function
    ''' <summary>
    ''' Makes sure the line has a first batch. With none, one is added, keyed by the current OLE
    ''' date rounded to whole days (45000.6 becomes 45001) and named with the default primary batch
    ''' name.
    ''' </summary>
    Private Sub GetDefaultBatchAllocation(ByVal IA As InventoryAllocation, ByVal iRow As Integer, ByVal GrdClass As GridExtensions.DataEntryGrid)
        Dim ba As BatchAllocation
        Dim bDefault As Boolean

        If Not IA Is Nothing Then
            With IA

                If (.BatchAllocations.Count = 0) Then
                    ' It is a bath less item and godown less item so make the transaction show ...
                    ba = .BatchAllocations.Add(Math.Round(Now.ToOADate))
                    ba.BatchName = DRADEREL.CConst_DefaultPrimaryBatchname
                    bDefault = True
                Else
                    ba = .BatchAllocations.Item(0)
                    bDefault = ba.BatchName = DRADEREL.CConst_DefaultPrimaryBatchname

                End If


            End With
        End If

    End Sub
    ''' <summary>
    ''' Fills dtGodownName with every godown (typed IsGodown). A line whose stock item is not an
    ''' inventory item also gets an extra "Default Godown" row, ID "1", typed IsBatch.
    ''' </summary>
    Private Sub GetGodownsDataTable(ByVal IA As InventoryAllocation, ByRef dtGodownName As DataTable)

        Dim dr As DataRow
        Dim bChooseDefault As Boolean

        dtGodownName = New DataTable
        dtGodownName = PrepareGodownBatchtable7(False, False, IA.StockItem.ID)
        bChooseDefault = Not IA Is Nothing AndAlso Not IA.StockItem Is Nothing AndAlso IA.StockItem.ID <> 0

        If (bChooseDefault) Then
            'only in batchwise costing for non-inventory items must this be done... so here change needed

            If Not IA.StockItem Is Nothing AndAlso IA.StockItem.ID <> 0 AndAlso IA.StockItem.IsInventoryItem = False Then

                dr = dtGodownName.NewRow
                dr("ID") = "1"
                dr("Name") = "Default Godown"
                dr("DisplayID") = 1
                ' GetHashCode on an enum value gives the hash of its underlying integer, which for
                ' an Int32-based enum is the value itself.
                dr("ParticularsType") = DRADEREL.eParticulars.IsBatch.GetHashCode()
                dtGodownName.Rows.Add(dr)

            End If

        End If

    End Sub
    Private Function GetInList(ByVal IA As InventoryAllocation) As Boolean
        Return False
    End Function
    Private Function GetInventoryObject(ByVal iRow As Integer, ByVal GrdClass As GridExtensions.DataEntryGrid) As InventoryAllocation
        Return Nothing
    End Function
    ''' <summary>
    ''' Removes the rows fromRow to toRow (fromRow alone when toRow is not given) of grd1 (isGrid1)
    ''' or grd2; the rows below move up.
    ''' </summary>
    Private Sub DeleteRows(ByVal isGrid1 As Boolean, ByVal fromRow As Integer, Optional ByVal toRow As Integer = -1)
        ' A toRow below fromRow is treated like the omitted default of -1, so only fromRow is
        ' removed. DeleteRows(True, 9, 6), for example, removes row 9 alone.
        If toRow < fromRow Then toRow = fromRow
        GetGridFromIsGrid1(isGrid1).RemoveRows(fromRow, toRow)
    End Sub

    ''' <summary>The first item grid (grd1) when isGrid1, else the second (grd2).</summary>
    Private Function GetGridFromIsGrid1(ByVal isGrid1 As Boolean) As GridExtensions.DataEntryGrid
        Return If(isGrid1, grd1, grd2)
    End Function

    Private Function GetItemRow(ByVal dRow As Integer, ByVal grd As GridExtensions.DataEntryGrid) As Integer
        Return 0
    End Function
    Private Function GetOutList(ByVal IA As InventoryAllocation) As Boolean
        Return False
    End Function
    Private Function GetRateofItem(ByVal ItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String) As Decimal
        Return 0
    End Function
    Private Sub GetStkJournalObject()

    End Sub
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Nothing
    End Function
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs, ByVal drow As Integer)

    End Sub
    ''' <summary>
    ''' Lays the grid out empty: item, godown, batch, dates, quantity and amount columns, the header
    ''' rows above iStartRow hidden, one free item row and the amount row (V_AMOUNTROW) below it.
    ''' The voucher-class layout adds nothing (no classes are kept).
    ''' </summary>
    Private Sub GridLoad(ByRef GrdName As GridExtensions.DataEntryGrid, ByVal IsVoucherClass As Boolean)
        If IsVoucherClass Then Return
        With GrdName
            ' Setting RowCount to 0 first wipes every earlier row, so no text from a previous
            ' voucher survives the new layout.
            .RowCount = 0
            .ColCount = eCol.Amount
            ' Rows are addressed up to RowCount itself, so this layout has item row 4 (iStartRow)
            ' and footer row 5, the row written as .RowCount below.
            .RowCount = iStartRow + 1
            .SetColVisible(eCol.Hidden, False)
            .SetHeaderName(eCol.ProductName, "Name of Item")
            .SetHeaderName(eCol.Godown, "Godown")
            .SetHeaderName(eCol.Batch, "Batch")
            .SetHeaderName(eCol.MfgDate, "Mfg Date")
            .SetHeaderName(eCol.ExpiryDate, "Expiry")
            .SetHeaderName(eCol.Quantity, "Quantity")
            .SetHeaderName(eCol.Amount, "Amount")
            .SetColumnWidth(eCol.ProductName, 140)
            .SetColumnFormat(eCol.Amount, "N2")
            ' Rows 1 to 3 sit between the header and iStartRow and stay hidden.
            For r As Integer = 1 To iStartRow - 1
                .Rows.Hidden(r) = True
            Next
            .Item(.RowCount, eCol.Hidden).Text = V_AMOUNTROW
            ' The footer row is read-only in every visible column, so totals can only come from
            ' AttachFooter.
            For c As Integer = eCol.ProductName To eCol.Amount
                .Item(.RowCount, c).ReadOnly = True
            Next
        End With
    End Sub
    ''' <summary>Shows the journal's item lines: the source (consumed) ones in grd1, the destination (produced) ones in grd2.</summary>
    Private Sub GridLoad3()
        GridLoad(grd1, False)
        GridLoad(grd2, False)
        For Each IA As InventoryAllocation In StockJournal.InventoryAllocations
            ' A line with no code gets its 1-based position as its code (the third line gets "3"),
            ' so its row's Hidden cell can find it again.
            If String.IsNullOrEmpty(IA.Code) Then IA.Code = CStr(StockJournal.InventoryAllocations.IndexOf(IA) + 1)
            ' GetGrid(True) is grd1, so outward lines (IsDeemedPositive False) go to grd1 and
            ' inward lines go to grd2.
            Dim grd As GridExtensions.DataEntryGrid = GetGrid(Not IA.IsDeemedPositive)
            Dim row As Integer = grd.RowCount - 1
            grd.Rows.Insert(grd.RowCount)
            grd.Item(row, eCol.Hidden).Text = IA.Code
            grd.Item(row, eCol.ProductName).Text = IA.StockItemName
            If IA.BatchAllocations.Count > 0 Then
                grd.Item(row, eCol.Godown).Text = IA.BatchAllocations(0).GodownName
                grd.Item(row, eCol.Batch).Text = IA.BatchAllocations(0).BatchName
            End If
            ' The pattern is "0." padded with '#' to decimals + 2 characters. With 2 decimals it
            ' is "0.##", so 1.5 shows "1.5" and 2 shows "2". Amounts always show two places.
            grd.Item(row, eCol.Quantity).Text = IA.ActualQty.ToString("0.".PadRight(GetQtyDecimalPlace() + 2, "#"c))
            grd.Item(row, eCol.Amount).Text = IA.Amount.ToString("0.00")
        Next
    End Sub

    ''' <summary>
    ''' Takes what was typed into a cell of an item row into the row's line: an item of that name
    ''' (a new line of the grid's side: grd2 lines are inward), its godown, batch, quantity and
    ''' amount (the rate is amount / quantity); a new line gets a free row below it. False (and a
    ''' note) for an unknown item or godown, or a quantity or amount that is no number.
    ''' </summary>
    Private Function ValidateLine(ByVal grd As GridExtensions.DataEntryGrid, ByVal row As Integer, ByVal col As Integer, ByVal value As String) As Boolean
        ' The hidden header rows and the footer row are refused, and a refusal keeps the cell in
        ' edit mode.
        If row < iStartRow OrElse grd.Item(row, eCol.Hidden).Text = V_AMOUNTROW Then Return False
        value = value.Trim
        Dim IA As InventoryAllocation = StockJournal.InventoryAllocations.Item(grd.Item(row, eCol.Hidden).Text)
        ' When no line answers the row's code, only the item column can start one, and every other
        ' column accepts just an empty value.
        If IA Is Nothing AndAlso col <> eCol.ProductName Then Return value = String.Empty
        Select Case col
            Case eCol.ProductName
                If value = String.Empty Then
                    ' Clearing the item removes the line and empties the row's code, but the grid
                    ' row itself stays.
                    If IA IsNot Nothing Then StockJournal.InventoryAllocations.Remove(IA)
                    grd.Item(row, eCol.Hidden).Text = String.Empty
                    Return True
                End If
                ' Single quotes are doubled for the DataTable.Select filter, so Men's Coat becomes
                ' 'Men''s Coat'. Only an exact name match is taken.
                Dim found As DataRow() = dtItemName.Select("Name = '" & value.Replace("'", "''") & "'")
                If found.Length = 0 Then
                    grd.Notify(Text, Messages.E_NoSuchStockItem, row, col)
                    Return False
                End If
                If IA Is Nothing Then
                    ' A new line gets its code from the shared counter and is inward when typed
                    ' into grd2. It starts with one default-named batch, so BatchAllocations(0)
                    ' exists for the godown, batch and amount cases below.
                    IA = New InventoryAllocation With {.Code = CStr(GetNewBatchID()), .IsDeemedPositive = grd Is grd2}
                    IA.List_BatchAllocations.Add(New BatchAllocation With {.BatchName = DRADEREL.CConst_DefaultPrimaryBatchname})
                    StockJournal.InventoryAllocations.Add(IA)
                    grd.Item(row, eCol.Hidden).Text = IA.Code
                    ' Typing into the last free row (the one just above the footer) inserts a
                    ' fresh free row before the footer.
                    If row = grd.RowCount - 1 Then grd.Rows.Insert(grd.RowCount)
                End If
                ' The first matching item row is used. Changing the item of an existing line keeps
                ' its godown, batch, quantity and amount.
                IA.StockItem = New StockItemInfo With {.ID = CInt(found(0)("ID")), .Name = CStr(found(0)("Name"))}
                IA.StockItemID = IA.StockItem.ID
                IA.StockItemName = IA.StockItem.Name
            Case eCol.Godown
                ' The search leaves out the ID 0 "Not Applicable" row, so that entry cannot be
                ' typed as a line's godown. An empty value clears the godown instead.
                Dim found As DataRow() = CType(Cbo_GodownList.DataSource, DataTable).Select("ID <> 0 AND Name = '" & value.Replace("'", "''") & "'")
                If found.Length = 0 AndAlso value <> String.Empty Then
                    grd.Notify(Text, Messages.E_NoSuchGodown, row, col)
                    Return False
                End If
                IA.Godown = If(found.Length = 0, Nothing, New GodownInfo(CInt(found(0)("ID")), CStr(found(0)("Name"))))
                IA.BatchAllocations(0).GodownName = If(IA.Godown Is Nothing, Nothing, IA.Godown.Name)
            Case eCol.Batch
                ' An empty batch falls back to the default primary batch name.
                IA.BatchAllocations(0).BatchName = If(value = String.Empty, DRADEREL.CConst_DefaultPrimaryBatchname, value)
            Case eCol.Quantity, eCol.Amount
                If value <> String.Empty AndAlso Not IsNumeric(value) Then
                    grd.Notify(Text, If(col = eCol.Quantity, "Stock Item Quantity", "Amount") & MessageNotNumeric, row, col)
                    Return False
                End If
                ' The new text is written into the cell before both cells are read, so the line
                ' takes the current quantity and amount together whichever one was edited.
                grd.SetText(row, col, value)
                With IA
                    .ActualQty = grd.GetDecimal(row, eCol.Quantity)
                    .BilledQuantity = .ActualQty
                    .Quantity = .ActualQty
                    .Amount = grd.GetDecimal(row, eCol.Amount)
                    ' The rate is rounded to two places: an amount of 250 over a quantity of 3
                    ' gives 83.33. A zero quantity gives a rate of 0 rather than a division by
                    ' zero.
                    .Rate = If(.ActualQty = 0, 0, Math.Round(.Amount / .ActualQty, 2))
                    .BatchAllocations(0).Quantity = .ActualQty
                    .BatchAllocations(0).ActualQuantity = .ActualQty
                    .BatchAllocations(0).Amount = .Amount
                    .BatchAllocations(0).Rate = .Rate
                End With
                ' A quantity edit then opens the serial number form. If the form answers False the
                ' edit is cancelled, although the values above are already stored in the line.
                If col = eCol.Quantity AndAlso Not DisplaySerialNoForm(IA) Then Return False
                RefreshTransactionPL()
        End Select
        ' Every accepted change marks the voucher unsaved.
        Document.IsSaved = False
        Return True
    End Function

    Private Sub GridTotal(ByVal GrdName As GridExtensions.DataEntryGrid)

        Dim IAlLIST As Dictionary(Of String, InventoryAllocation).ValueCollection
        Dim sIACode As String = String.Empty

        IAlLIST = StockJournal.InventoryAllocations.Values

        For Each IA As InventoryAllocation In IAlLIST

            sIACode = IA.Code


        Next

        ' Shows the journal's current DrTotal and CrTotal without summing them again, then sets
        ' the reference box's casing from Caps Lock.
        AttachFooter(grd1, StockJournal.DrTotal)
        AttachFooter(grd2, StockJournal.CrTotal)

        SetCAPSlocking()

    End Sub

    ''' <summary>Shows the saved journal with this ID (0: a new one of the screen's voucher type, numbered and dated).</summary>
    Protected Overrides Sub LoadVoucher(ByVal iVoucherId As Integer)
        ' The base class loads first. A new journal then takes the screen's voucher type and
        ' mVoucherDate, or today when none was given.
        MyBase.LoadVoucher(iVoucherId)
        StockJournal = If(iVoucherId = 0, New StockJournal With {.VoucherTypeID = VoucherTypeID, .VoucherDate = If(mVoucherDate = Nothing, Today, mVoucherDate)}, CType(DRADEREL.Voucher.GetVoucher(iVoucherId), StockJournal))
        ' Document and StockJournal are the same object from here on, so base-class work on
        ' Document affects this journal.
        Document = StockJournal
        VoucherTypeID = StockJournal.VoucherTypeID
        DTP_VoucherDate.Value = StockJournal.VoucherDate
        ' This comes after Document is set, because GetVoucherNumber reads and writes Document. A
        ' new voucher gets a fresh number; a saved one shows its stored number, or an empty box.
        If iVoucherId = 0 Then GetVoucherNumber(True) Else txtVoucherNo.Text = If(StockJournal.VoucherNumber, String.Empty)
        txt_ReferenceNo.Text = If(CType(StockJournal, DRADEREL.Voucher).Reference, String.Empty)
        chkOptional.Checked = StockJournal.IsOptional
        chkPostDated.Checked = StockJournal.IsPostDated
        FillVouchersDetails()
        RefreshTransactionPL()
        ' Marked last, after the grids and totals are drawn. A loaded saved voucher starts out
        ' saved; a new one starts out unsaved.
        StockJournal.IsSaved = iVoucherId <> 0
    End Sub

    Protected Overrides Sub Memorize()

    End Sub

    Protected Overrides Sub PreviewVoucher()
        ' The report runs only when the license allows cost allocation. It is given the current
        ' document ID, which is 0 for a voucher not yet saved.
        If BELMEVEL.Common.License IsNot Nothing AndAlso BELMEVEL.Common.License.CostAllocation Then
            Common.ReportManager.DocIDs = New Integer() {Me.Document.ID}
            Common.ReportManager.ShowReport(ReportManager.Reports.PRODUCTION_ORDER)
        Else : MessageBox.Show("Maintaining batchwise details is not allowed as per your license. Kindly upgrade your license.")
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            ' Tab reports handled only when ActiveGrid is "grdItem", moving grd1 to column 0 of
            ' the next row; otherwise it goes on to the grid being edited. Other keys return False
            ' without calling the base handler.
            Case Keys.Tab
                If Me.ActiveGrid = "grdItem" Then

                    Me.grd1.SetActiveCell(0, grd1.ActiveRowIndex + 1)

                    Return True
                End If

        End Select
    End Function

    Private Sub RemoveInventoryINTags()

        'Prepare the Inventory ALLOCATIONS update for stock Journal
    End Sub

    Protected Overrides Sub Save()
        ' bWhileSaving stays True from here until the save attempt ends.
        RemoveHandler Me.DTP_VoucherDate.Leave, AddressOf Me.DTP_VoucherDate_Leave
        bWhileSaving = True

        'NOTE :: Either the value sequence grouping or sequence of the entries for that group can be different in cost category allocations 
        'because of the different groups available for different deemed items..

        RefreshTransactionPL()

        ' The header goes into the journal, which saves itself with its lines (007 StockJournal);
        ' lines without an item are dropped. A refused journal shows the reason and stays on screen.
        With StockJournal
            .VoucherTypeID = VoucherTypeID
            .VoucherDate = DTP_VoucherDate.Value
            .VoucherNumber = txtVoucherNo.Text
            CType(StockJournal, DRADEREL.Voucher).Reference = txt_ReferenceNo.Text
            .IsOptional = chkOptional.Checked
            .IsPostDated = chkPostDated.Checked
            .InventoryAllocations.RemoveAll(Function(ia) ia.StockItem Is Nothing)
        End With
        Try
            StockJournal.Save()
            ' Only an inserted voucher, not an edited one, has the voucher numbering reworked
            ' after the save.
            If Not IsInEditMode Then
                Using numbering As New Global.BELMEVEL.NumberingVoucher()
                    numbering.ReNumberVoucherWhenVoucherInsert(StockJournal.ID)
                End Using
            End If
            StockJournal.IsSaved = True
            OnMasterSave(New BELMEVEL.MasterSaveEventArgs With {.VouchersID = StockJournal.ID, .Success = True})
            ' Only after a successful save is the screen reopened on a new voucher. An
            ' ApplicationException shows its text and leaves the voucher as it was.
            LoadVoucher(0)
        Catch ex As ApplicationException
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
        End Try
        bWhileSaving = False

        ' Removing and then adding means exactly one Leave subscription afterwards, whether or not
        ' the handler was attached before. RemoveHandler of a handler that is not attached does
        ' nothing.
        RemoveHandler Me.DTP_VoucherDate.Leave, AddressOf Me.DTP_VoucherDate_Leave
        AddHandler Me.DTP_VoucherDate.Leave, AddressOf Me.DTP_VoucherDate_Leave


    End Sub

    ''' <summary>
    ''' When registry subkey "150" is ACTIVATED and automatic batch numbers are on, each line that
    ''' has no batch gets the default batch from GetDefaultBatchAllocation.
    ''' </summary>
    Private Sub SetDefaultValues()
        Dim iRow As Integer

        Dim reg As LicenseManager.RegEntry

        For Each inv As InventoryAllocation In StockJournal.InventoryAllocations
            reg = BELMEVELReg.GetSubKey("150")
            If reg IsNot Nothing AndAlso reg.Status = BELMEVELReg.eStatus.ACTIVATED AndAlso Common.IsAutoBatchNo AndAlso inv.BatchAllocations.Count = 0 Then
                iRow = GetItemRow(grd1.ActiveRowIndex + 1, grd1)
                GetDefaultBatchAllocation(inv, iRow, grd1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Hides the row and sets its amount to "0", so SetTotalAmountCol still counts it as zero.
    ''' </summary>
    Private Sub StyleActual(ByVal DROW As Integer, ByRef GrdClass As GridExtensions.DataEntryGrid)

        With GrdClass
            .Rows.Hidden(DROW) = True
            .Item(DROW, eCol.Amount).Text = CConst_String_Zero
        End With

    End Sub

    Private Sub StyleFirstRow(ByVal DROW As Integer, ByRef GrdClass As GridExtensions.DataEntryGrid, Optional ByVal IA As InventoryAllocation = Nothing)
        Dim Qty As Decimal
        Dim Rate As Decimal
        Dim Amt As Decimal

        If Not IA Is Nothing Then

            If GrdClass.Name = Me.grd1.Name Then

                With Me.grd1
                    Qty = IA.actualQty
                    ' Both the rate and amount cells must hold numeric text here, because the
                    ' implicit conversion to Decimal accepts nothing else.
                    Rate = .Item(DROW, STK_JRNL.Rate).Text
                    Amt = .Item(DROW, STK_JRNL.Amount).Text

                    ' The quantity is written back only when it is non-zero and the rate is
                    ' positive. mWritingQuantity is set before that write and cleared after the rate step
                    ' below.
                    If Qty <> 0 AndAlso Rate > 0 Then
                        mWritingQuantity = True
                        .Item(DROW, STK_JRNL.Quantity).Text = Qty.ToString
                    End If

                    If Me.ActiveGrid = Me.grd1.Name Then
                        If .GetDataColumnType(DROW, STK_JRNL.Amount) = DRADEREL.SmartList.GridBoundDataColumnType.BilledQuantity Then

                            If Qty > 0 Then
                                ' The rate is recomputed as amount / quantity only while grd1 is
                                ' active and its amount column is bound as BilledQuantity. For
                                ' example, 500 over 4 gives 125; a quantity of 0 or less gives
                                ' "0".
                                .Item(DROW, STK_JRNL.Rate).Text = DRADEREL.Utilities.Numbers.Divide(Amt, Qty).ToString(GetQtyDecimalPlace, 0, 0)
                            Else
                                .Item(DROW, STK_JRNL.Rate).Text = CConst_String_Zero
                            End If

                        End If

                    End If
                    mWritingQuantity = False
                End With

            Else

                'for Styling Grid 2
                With GrdClass
                    ' A grd2 row gets its item written in, its quantity and rate cleared and its
                    ' amount set to "0".
                    Me.SetGridCellValue(CInt(STK_JRNL.ItemName), DROW, False, IA, GrdClass)
                    .Item(DROW, CInt(STK_JRNL.Quantity)).ResetText()
                    .Item(DROW, CInt(STK_JRNL.Quantity)).Tag = Nothing
                    .Item(DROW, CInt(STK_JRNL.Rate)).ResetText()
                    .Item(DROW, CInt(STK_JRNL.Rate)).Tag = Nothing
                    .Item(DROW, CInt(STK_JRNL.Amount)).Text = CConst_String_Zero

                End With

            End If

            ' The Hidden text becomes code|original code, with "0" when there is no original, for
            ' example "17|0". DeleteBillAllocations looks lines up by the part before the first
            ' '|'.
            GrdClass.Item(DROW, eCol.Hidden).Text = IA.Code & Delimiter & IIf(IA.OrgIACode = String.Empty, CConst_String_Zero, IA.OrgIACode)
            GrdClass.Item(DROW, eCol.Hidden).Tag = IA
            GrdClass.Item(DROW, eCol.ProductName).Tag = IA.StockItem
            ' When BrandingNeeded, Branding's text for the item comes before the item name. A
            ' missing stock item leaves just that prefix, or an empty cell.
            GrdClass.Item(DROW, eCol.ProductName).Text = CStr(IIf(Me.BrandingNeeded, Branding.UpdateText(IA.StockItem), String.Empty)) & If(IA.StockItem Is Nothing, String.Empty, IA.StockItem.Name)

        End If

    End Sub
    ''' <summary>
    ''' Prepares the row below DROW as a hidden, read-only sub-row. Its Hidden, item and quantity
    ''' cells are blanked with their tags cleared.
    ''' </summary>
    Private Sub StyleSecondRow(ByVal DROW As Integer, ByVal GrdClass As GridExtensions.DataEntryGrid, ByVal mType As String)
        With GrdClass

            .Rows.Hidden(DROW + 1) = True

            .Item(DROW + 1, eCol.Hidden).Style.ReadOnly = True
            .Item(DROW + 1, eCol.ProductName).Style.ReadOnly = True

            .Item(DROW + 1, STK_JRNL.Quantity).Style.ReadOnly = True
            .Item(DROW + 1, STK_JRNL.Rate).Style.ReadOnly = True
            .Item(DROW + 1, STK_JRNL.Amount).Style.ReadOnly = True


            .Item(DROW + 1, eCol.Hidden).Tag = Nothing
            .Item(DROW + 1, eCol.Hidden).ResetText()

            .Item(DROW + 1, eCol.ProductName).ResetText()
            .Item(DROW + 1, eCol.ProductName).Tag = Nothing

            .Item(DROW + 1, STK_JRNL.Quantity).ResetText()
            .Item(DROW + 1, STK_JRNL.Quantity).Tag = Nothing

            .Item(DROW + 1, STK_JRNL.Amount).Tag = Nothing

        End With


    End Sub

#End Region

#Region "    Private Methods "


    ''' <summary>
    ''' When the line is not a stock item, UpdateGodownList clears the godown cell of the grid's
    ''' current row.
    ''' </summary>
    Private Sub UpdateGridWithNewDataTables(ByVal IsGrid1 As Boolean, ByVal IsStockItem As Boolean)

        Dim Grd As GridExtensions.DataEntryGrid

        Grd = GetGridFromIsGrid1(IsGrid1)

        UpdateGodownList(IsStockItem, Grd, eCol.ProductName, eCol.Godown)

    End Sub

    ''' <summary>
    ''' Rebuilds the rows around an item whose line was just taken from ValidateGrid. When the
    ''' journal has an item ID (ID non-zero), it also cleans up the deleted lines and opens the
    ''' allocation view. bIscontinue records whether that view confirmed a godown.
    ''' </summary>
    Private Sub UpdateItemRowsAfterCtrlEnter(ByVal rowIndex As Integer, ByVal ID As Integer, ByVal bIsGrid1 As Boolean)
        Dim Grd As GridExtensions.DataEntryGrid
        Dim dRowTemp As Int32

        dRowTemp = GetItemRow(rowIndex, GetGridFromIsGrid1(bIsGrid1))

        If dRowTemp <> -1 Then

            'deleting amount Rows if present
            If HasRow(V_AMOUNTROW) Then
                DeleteRows(bIsGrid1, rowIndex + 1)
                DeleteRows(Not bIsGrid1, rowIndex + 1)

            Else
                ' Without a footer, the other grid becomes the active one and only this grid's
                ' rows after rowIndex are deleted.
                ActiveGrid = GetGridFromIsGrid1(Not bIsGrid1).Name
                'Deleting Final Rows of current itemID
                DeleteRows(bIsGrid1, rowIndex + 1, iStartRow + 2)

            End If

            'Delete Items
            DeleteItemsRows(dRowTemp, bIsGrid1)

            FillGridColsFromRowObject(dRowTemp, bIsGrid1)

            ShiftGridRows(dRowTemp, bIsGrid1)

            'Show Inventory Allocation Form for this Item

            If ID <> 0 Then

                CleanAllocations()

                StockJournal.Cleanup()

                ' Show allocations screen for item
                Grd = GetGridFromIsGrid1(bIsGrid1)
                dRowTemp = Grd.ActiveRowIndex
                ' The hidden row is always in grd1, even when the item was typed into grd2. The
                ' view is opened for the row below the grid's active row.
                Me.grd1.Rows.Hidden(dRowTemp + 2) = True
                bIscontinue = DisplayInventoryAllocation(dRowTemp + 1, bIsGrid1, 0, 0, 1)
            Else
                bIscontinue = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks a value by its logical STK_JRNL column. A changed item is taken as a new line and
    ''' copied into the other grid. A quantity must be numeric and then moves focus to the Amount
    ''' column. A rate is refused with a message, and an amount is accepted. ByRef dRow and dCol let
    ''' callers see any row or column change.
    ''' </summary>
    <System.ComponentModel.Description("")> _
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer, ByVal bIsGrid1 As Boolean) As Boolean

        Dim sTemp() As String
        Dim sReturn As String = False
        Dim GrdClass As GridExtensions.DataEntryGrid
        Dim ItemGrid As GridExtensions.DataEntryGrid
        Dim Msg As String = String.Empty


        Dim bCostNeeded As Boolean
        Dim bCheck As Boolean = True
        Dim DR As Int32
        Dim GodownItemDT As DataTable


        GrdClass = GetGridFromIsGrid1(bIsGrid1)
        ItemGrid = GetGridFromIsGrid1(Not bIsGrid1)

        bCostNeeded = Not IsVoucherClassNA()

        Select Case Me.GetGridColIndex(GrdClass, dCol)
            Case STK_JRNL.ItemName

                ' The item branch goes on only when the typed item differs from the row's line. If
                ' it differs, the old line and its rows have already been removed.
                If ValidateItemIDandDeleteChildRows(dRow, iID, bIsGrid1, VoucherTypeStockJournal, bCostNeeded, False, True) Then

                    Me.LogAction(ItemGrid)

                    ' The new line is always built from grd1's row, even when bIsGrid1 is False.
                    If GetStockJournalDetails(grd1, dRow, dCol, sValue) = True Then

                        If (EmptyRowIndex Is Nothing OrElse EmptyRowIndex.Count <= 0) Then
                            PasteFirstRowDetails(dRow + 1, ItemGrid, 1)

                            PasteSecondRowDetails(dColumnNames:=dColumnNames, Row:=dRow + 2, GrdClassName:=ItemGrid)
                        End If

                        IsEdited = False
                        ' This stamps the journal's first line (index 0) with the voucher date,
                        ' which is not necessarily the line just added.
                        StockJournal.InventoryAllocations(0).Date = Me.DTP_VoucherDate.Value(Document.VoucherType.ApplicableFrom)
                        UpdateItemRowsAfterCtrlEnter(dRow, iID, bIsGrid1)
                    End If

                    bstockJournal = False
                    Return True
                End If

                ' For an unchanged item the answer is bstockJournal. It stays True until the first
                ' changed item has been taken, and is False afterwards.
                Return bstockJournal

            Case STK_JRNL.Quantity
                If Not CheckGridValuesEntered(dRow, dCol, sValue) Then Return False

                sValue = sValue.Trim

                ' The pattern accepts an optional minus sign, digits and one point. "-3", "12.5"
                ' and ".5" pass, while "1,5" and "1.2.3" fail.
                If Not MatchRegex(MsgBoxPrompt_RegExp_Number, Regex_Number, sValue) Then
                    Msg = "Stock Item Quantity " + MessageNotNumeric
                    ShowErrorMsgBox(Msg)

                    Return False
                End If

                ' Focus moves to the Amount column of row RowCount - 3.
                grd1.SetActiveCell(grd1.RowCount - 3, STK_JRNL.Amount)
                Return True

            Case STK_JRNL.Rate
                Msg = "Stock Item Rate" + MessageNotNumeric
            Case STK_JRNL.Amount
                Return True

        End Select
        If bCheck Then ShowErrorMsgBox(Msg)
        Return False
    End Function
    ''' <summary>
    ''' Shows the cost allocation dialog for the line, or for one of its batches when BA is given.
    ''' The activity timer is paused while the dialog is open.
    ''' </summary>
    Private Function DisplayCostAllocationForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation) As Boolean
        RemoveHandler Common.ActivityManager.Activity, AddressOf ResetTimer
        Try
            CostAllocationControl.DisplayForm(IA, BA)
        Finally
            AddHandler Common.ActivityManager.Activity, AddressOf ResetTimer
        End Try
    End Function

    Private Sub DisplayInventoryAllocationForm(ByVal IA As InventoryAllocation, ByVal grd As GridExtensions.DataEntryGrid)

        ' Uses the line's godown code as the godown the view falls back to, so IA.Godown must be
        ' set. The view opens for the row below the grid's active row.
        DisplayItemAllocationForm(grd.ActiveRowIndex + 1, IA, IA.Godown.Code, grd)

    End Sub
#End Region

#Region " Form Level Events "

    Private Sub frmStockJournal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        'if form is invisible then you will get an error
        If Me.Visible Then SetCaptionLength(grd1, eCol.ProductName)
    End Sub

    'On Document Closing
    Private Sub frmStockJournal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Dim result As DialogResult
        ' Document.Saved gives a DialogResult. Cancel keeps the form open; No on a form that is
        ' not a child form discards the document through Cleanup.
        If Me.Document IsNot Nothing Then
            result = MyBase.Document.Saved

            If result = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            Else
                If MyBase.IsChildForm = False AndAlso result = Windows.Forms.DialogResult.No Then MyBase.Document.Cleanup()

            End If
        End If

        ' The hot key handler is removed even when closing is cancelled.
        RemoveHandler BELMEVEL.HotKeys.ChangeHotKeys, AddressOf Me.FeaturesChanged


    End Sub
#End Region

#Region "    Control Events "

    ''' <summary>
    ''' Fills the item list, the godowns (Not Applicable first) and the voucher classes (Not
    ''' Applicable: none are kept), lays the grids out and shows the voucher (VouchersID, 0: new).
    ''' </summary>
    Private Sub frmStockJournal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The item list is loaded first because ValidateLine and the allocation view read it. The
        ' godown list gets a blank row at index 0 that becomes "Not Applicable" with ID 0.
        dtItemName = GetStockItemDataTable()
        Dim godowns As DataTable = PrepareGodownBatchtable7(False, False, 0)
        godowns.Rows.InsertAt(godowns.NewRow(), 0)
        godowns.Rows(0)("ID") = 0
        godowns.Rows(0)("Name") = CConst_NotApplicable
        Cbo_GodownList.DisplayMember = "Name"
        Cbo_GodownList.ValueMember = "ID"
        Cbo_GodownList.DataSource = godowns
        ' The class table has a CurrencySetting column because DTP_VoucherDate_Validating reads
        ' that field from the selected class.
        Dim classes As New DataTable
        classes.Columns.Add("ID", GetType(Integer))
        classes.Columns.Add("Name", GetType(String))
        classes.Columns.Add("CurrencySetting", GetType(String))
        classes.Rows.Add(0, CConst_NotApplicable, String.Empty)
        Cbo_VoucherClass.DisplayMember = "Name"
        Cbo_VoucherClass.ValueMember = "ID"
        Cbo_VoucherClass.DataSource = classes
        lbl_VoucherTypeName.Text = Text
        ' BeforeLoad lays out the empty grids and sets a reference first. LoadVoucher then
        ' replaces the reference with the journal's own, or with an empty one.
        BeforeLoad(If(mVoucherDate = Nothing, Today, mVoucherDate))
        LoadVoucher(VouchersID)
    End Sub

    Private Sub Cbo_GodownList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cbo_GodownList.KeyDown

        If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd1)

    End Sub
    Private Sub Cbo_GodownList_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cbo_GodownList.Leave
        Dim li As DataRow

        ' Static locals of an instance method live as long as the form. After one leave with no
        ' selection, every later leave of this combo does nothing.
        Static bentered As Boolean
        If bentered Then Return

        If Cbo_GodownList.SelectedIndex = -1 AndAlso Me.IsValidating = False Then
            ShowError("Kindly select a proper godown")
            Cbo_GodownList.Focus()
            bentered = True
            Return
        End If

        ' The selected godown becomes the journal's godown. An existing godown is changed in
        ' place; only a newly created one marks the voucher unsaved.
        li = CType(Cbo_GodownList.SelectedItem, DataRowView).Row
        If StockJournal.Godown IsNot Nothing Then
            StockJournal.Godown.Change(CInt(li("ID")), CStr(li("Name")))
        Else
            StockJournal.Godown = New DRADEREL.Godown(CInt(li("ID")), CStr(li("Name")))
            Document.IsSaved = False
        End If


    End Sub
    ''' <summary>
    ''' Detaches the class combo's Leave handler on entry. The Leave handler's own remove-then-add
    ''' leaves exactly one subscription.
    ''' </summary>
    Private Sub Cbo_VoucherClass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        RemoveHandler Cbo_VoucherClass.Leave, AddressOf Cbo_VoucherClass_Leave

    End Sub
    Private Sub Cbo_VoucherClass_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        RemoveHandler Cbo_VoucherClass.Leave, AddressOf Cbo_VoucherClass_Leave
        AddHandler Cbo_VoucherClass.Leave, AddressOf Cbo_VoucherClass_Leave
    End Sub

    Private Sub Cbo_GodownList_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Cbo_GodownList.Validating

        'Stock Item Declared and divided here
        Dim sItem As String
        Dim sItemName As String
        Dim sStockItemID As Int32
        Dim IAList As Dictionary(Of String, InventoryAllocation).ValueCollection
        Dim sGodownID As String
        Dim sParent() As String

        'IsInterGodownTransfer = True - Eliminates Godown transfer from one batch to another, other combinations are OK.
        Dim dr As DataRow

        ' Nothing is checked while focus is moving to the Cancel button.
        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        dr = CType(Me.Cbo_GodownList.SelectedItem, Global.System.Data.DataRowView).Row

        ' A godown refused by VoucherGodown cancels the move. "Not Applicable" is then accepted
        ' without the check against the lines below.
        If Not VoucherGodown.Validate(dr) Then
            e.Cancel = True
            Exit Sub
        End If

        If Cbo_GodownList.Text.Trim = CConst_NotApplicable Then
            Return
        End If

        ' Any line already on the chosen godown (compared by ID text) cancels the change.
        IAList = StockJournal.InventoryAllocations.Values

        For Each IA As InventoryAllocation In IAList

            If IA.Godown Is Nothing Then Continue For
            sGodownID = IA.Godown.Code

            If sGodownID = CStr(dr("ID")) Then

                ' The item name shown in the message is the third '|' field of grd1's Hidden text,
                ' so that text must have at least three fields.
                sItem = grd1.Item(eCol.Hidden).Text
                sParent = sItem.Split(Delimiter)
                sItemName = sParent(2).Trim

                ' The loop keeps going, so each line on that godown shows its own message.
                IsInterGodownTransfer = True
                ShowErrorMsgBox(sItemName & CConst_Space & MessageAllAllocatedtoParticularGodown & dr("Name") & MessageSelectDifGodown)
                e.Cancel = True
            End If


        Next

    End Sub

    Private Sub cmbProject1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProject1.KeyDown
        If Me.IsHandleCreated Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Enter
                    ' Enter moves the cursor to grd2 and gives it focus.
                    If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd2)
                    grd2.Focus()
            End Select
        End If

    End Sub
    Private Sub cmbProject1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbProject1.Validating

        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        ' Index -1 (nothing chosen) or 0 clears the journal's first project. Any other choice only
        ' clears the error state.
        Select Case Me.cmbProject1.SelectedIndex

            Case -1, 0
                Me.StockJournal.Project.Project1 = Nothing
                Exit Select
            Case Else
                Me.DocumentHasNoErrors = True

        End Select

    End Sub
    Private Sub cmbProject2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbProject2.KeyDown
        If Me.IsHandleCreated Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Enter
                    If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd2)
                    grd2.Focus()
            End Select
        End If

    End Sub
    Private Sub cmbProject2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbProject2.Validating

        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        ' Same rule as cmbProject1, for the second project.
        Select Case Me.cmbProject2.SelectedIndex

            Case -1, 0
                Me.StockJournal.Project.Project2 = Nothing
                Exit Select
            Case Else
                Me.DocumentHasNoErrors = True

        End Select

    End Sub
    Private Sub txtVoucherNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVoucherNo.Validating

        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        ' The voucher number is checked and copied here, but this handler never cancels
        ' validation, so a rejected number is only reported.
        Me.DisplayNewVoucherNumber()

    End Sub
    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
        If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd1)
    End Sub
    Private Sub txt_ReferenceNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_ReferenceNo.Validating

        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        ' The voucher date becomes the bill date, and the reference becomes the bill number.
        Me.Document.BillDate = Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom)
        Me.Document.BillNo = Me.txt_ReferenceNo.Text

    End Sub

    Private Sub DTP_VoucherDate_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.Validated
        ' A new voucher is renumbered after every date change, since GetVoucherNumber passes the
        ' date to GetNewVoucherNumber. Either way the weekday label follows the date.
        If Not IsInEditMode Then GetVoucherNumber(True)

        Me.lbl_DayofWeek.Text = Utilities.DayofWeek(1, Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom))
    End Sub
    Private Sub DTP_VoucherDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTP_VoucherDate.Validating
        Dim dr As DataRow

        Dim result As String

        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub


        ' The selected voucher class row must have a CurrencySetting column, which Load's class
        ' table provides.
        dr = CType(Me.Cbo_VoucherClass.SelectedItem, Global.System.Data.DataRowView).Row

        result = dr("CurrencySetting")

        Me.lbl_DayofWeek.Text = Utilities.DayofWeek(1, Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom))
        ' The voucher date becomes both the bill date and the effective date.
        Me.Document.BillDate = Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom)
        Me.Document.EffectiveDate = Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom)

        ' The reference is cleared when it is already empty, when the date is later than the
        ' application start date, or when it is earlier than the end date. A date inside the
        ' period meets both of the last two.
        If txt_ReferenceNo.Text = String.Empty OrElse (DateCompare(Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom), Common.ApplicationStartDate) > 0 OrElse DateCompare(Me.DTP_VoucherDate.Value(Me.Document.VoucherType.ApplicableFrom), Common.ApplicationEndDate) < 0) Then
            txt_ReferenceNo.Text = String.Empty
        End If


    End Sub
    Private Sub DTP_Effectivedate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTP_Effectivedate.Validating
        If Me.ActiveControl Is Me.btn_Cancel Then Exit Sub

        ' The effective date picker overrides the effective date that DTP_VoucherDate_Validating
        ' set.
        Me.Document.EffectiveDate = Me.DTP_Effectivedate.Value(Me.Document.VoucherType.ApplicableFrom)
    End Sub
    Private Sub grd2_CurrentCellActivated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd2.CurrentCellActivated
        ' Sets ActiveGrid to the literal "grd2". LogAction writes the grid's Name instead.
        ActiveGrid = "grd2"
        Dim ClassAllocations As DRADEREL.InventoryAllocation
        If Me.grd2.ActiveColIndex = eCol.Batch AndAlso Me.grd2.ActiveRowIndex >= 4 Then

            ClassAllocations = GetInventoryObject(CInt(Me.grd2.Item(Me.grd2.ActiveRowIndex, eCol.Hidden).Tag), Me.grd2)
        End If
    End Sub

    Private Sub grd2_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd2.CurrentCellAltKeyDown
        Dim IA As InventoryAllocation
        Dim BA As BatchAllocation
        Dim bDone As Boolean


        Select Case keyCode

            Case Keys.I

                If Me.grd2.ActiveRowIndex < 4 Then Exit Sub

                If DocumentHasNoErrors Then

                    IA = Me.GetInventoryObject(CInt(Me.grd2.Item(Me.grd2.ActiveRowIndex, eCol.Hidden).Tag), grd2)

                    If IA Is Nothing OrElse IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Exit Sub

                    DisplayCostAllocationForm(IA, Nothing)

                End If

            ' Alt+B opens a batch's cost allocation only when the batch's line has no voucher
            ' class, or a class that posts class-wise. grd2's totals are then recomputed.
            Case Keys.B

                If Me.DocumentHasNoErrors Then

                    BA = GetBatchAllocationObject(CInt(Me.grd2.Item(Me.grd2.ActiveRowIndex, eCol.Hidden).Tag), grd2)

                    If Not BA Is Nothing AndAlso (BA.InventoryAllocation.VoucherClass Is Nothing OrElse BA.InventoryAllocation.VoucherClass.PostVoucherClassWise <> ePostVoucherClassWise.NoClassWise) Then
                        IA = GetInventoryObject(CInt(Me.grd2.Item(Me.grd2.ActiveRowIndex, eCol.Hidden).Tag), grd2)
                        If IA Is Nothing OrElse IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Exit Sub

                        DisplayCostAllocationForm(IA, BA)
                        GrandTotal(grd2, 0, 3, 4)
                    End If


                End If
        End Select

        ' IsEdited is set after any Alt key, even one with no case above.
        IsEdited = True

    End Sub
    Private Sub grd2_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd2.CurrentCellKeyDown

        Select Case e.KeyCode

            Case Keys.Enter
        End Select

        ' Any key reaching the current cell clears IsEdited.
        IsEdited = False


    End Sub
    Private Sub grd1_CurrentCellActivated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd1.CurrentCellActivated
        Dim ClassAllocations As DRADEREL.InventoryAllocation
        Dim iColIndex As Integer
        Dim iRowIndex As Integer
        ActiveGrid = "grd1"

        iColIndex = Me.grd1.ActiveColIndex
        iRowIndex = Me.grd1.ActiveRowIndex

        ' For rows from iStartRow on, activating the Quantity cell does nothing further.
        If Me.grd1.ActiveRowIndex > 3 Then
            If Me.grd1.ActiveColIndex = eCol.Quantity Then
                Exit Sub
            End If
            ClassAllocations = GetInventoryObject(CInt(Me.grd1.Item(Me.grd1.ActiveRowIndex, eCol.Hidden).Tag), Me.grd1)
        End If

    End Sub
    Private Sub grd1_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd1.CurrentCellKeyDown
        Select Case e.KeyCode

            Case Keys.Enter
        End Select

        IsEdited = False
    End Sub
    Private Sub grd1_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd1.CurrentCellAltKeyDown
        Dim IA As InventoryAllocation
        Dim BA As BatchAllocation

        Select Case keyCode

            Case Keys.I

                If Me.grd1.ActiveRowIndex < 4 Then Exit Sub

                If Me.DocumentHasNoErrors Then

                    IA = GetInventoryObject(CInt(Me.grd1.Item(Me.grd1.ActiveRowIndex, eCol.Hidden).Tag), grd1)

                    If IA Is Nothing OrElse IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Exit Sub

                    DisplayCostAllocationForm(IA, Nothing)


                End If

            ' Same Alt+B rule as grd2. grd1's totals are recomputed afterwards.
            Case Keys.B

                If Me.DocumentHasNoErrors Then

                    BA = GetBatchAllocationObject(CInt(Me.grd1.Item(Me.grd1.ActiveRowIndex, eCol.Hidden).Tag), grd1)

                    If Not BA Is Nothing AndAlso (BA.InventoryAllocation.VoucherClass Is Nothing OrElse BA.InventoryAllocation.VoucherClass.PostVoucherClassWise <> ePostVoucherClassWise.NoClassWise) Then
                        IA = GetInventoryObject(CInt(Me.grd1.Item(Me.grd1.ActiveRowIndex, eCol.Hidden).Tag), grd1)
                        If IA Is Nothing OrElse IA.StockItem Is Nothing OrElse IA.StockItem.ID = 0 Then Exit Sub

                        DisplayCostAllocationForm(IA, BA)
                        GrandTotal(grd1, 0, 6, 4)
                    End If


                End If
        End Select

        IsEdited = True
    End Sub
    ''' <summary>A cell of a source (consumed) row: the row's line takes the value (ValidateLine); a refused value keeps the cell in edit.</summary>
    Private Sub grd1_ValidateCell1(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd1.ValidateCell
        ' While the form is InActive the value is accepted unchecked, because Cancel stays False.
        If Me.InActive Then Exit Sub
        Cancel = Not ValidateLine(grd1, rowIndex, colIndex, value)
    End Sub
    ''' <summary>A cell of a destination (produced) row, as grd1_ValidateCell1.</summary>
    Private Sub grd2_ValidateCell(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd2.ValidateCell
        If Me.InActive Then Exit Sub
        Cancel = Not ValidateLine(grd2, rowIndex, colIndex, value)
    End Sub
    Private Sub grd3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd3.KeyDown

    End Sub
    Private Sub grd1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd1.KeyDown
        ' Enter in grd1 moves the cursor on to grd2; Enter in grd2 keeps it there.
        If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd2)
    End Sub
    Private Sub grd2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd2.KeyDown
        If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd2)
    End Sub

    Private Sub grd2_ValidateCellOnLostFocus(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer)
        If Me.DocumentHasNoErrors Then

        End If
    End Sub

    Private Sub grd1_ValidateCellOnLostFocus(ByRef rowIndex As Int32, ByRef colIndex As Int32, ByVal value As String, ByVal ID As Integer)

        If Me.DocumentHasNoErrors Then

        End If
    End Sub
    Private Sub grd3_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd3.CurrentCellKeyDown
        IsEdited = False
    End Sub

    Private Sub grd3_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd3.CurrentCellAltKeyDown

        Select Case keyCode

            Case Keys.I


        End Select

        IsEdited = True
    End Sub

    Private Sub grd3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grd3.Validating


    End Sub

    Private Sub pnlOptionalPostDated_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles pnlOptionalPostDated.Layout
        ' With both boxes shown, post-dated sits at the left edge and optional at half the panel
        ' width. A single box sits at a quarter: in a panel 200 wide that is 100 for optional
        ' beside post-dated, or 50 alone.
        If Me.chkPostDated.Visible AndAlso Me.chkOptional.Visible Then
            Me.chkOptional.Left = CInt(Me.pnlOptionalPostDated.Width / 2)
            Me.chkPostDated.Left = 0
        ElseIf Me.chkOptional.Visible Then
            Me.chkOptional.Left = CInt(Me.pnlOptionalPostDated.Width / 4)
        ElseIf Me.chkPostDated.Visible Then
            Me.chkPostDated.Left = CInt(Me.pnlOptionalPostDated.Width / 4)
        End If
    End Sub

    Private Sub chkOptional_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkOptional.Validating
        ' The voucher is marked unsaved on leaving the box, unless focus goes to a ButtonAdv
        ' button.
        If ActiveControl Is Nothing OrElse TypeOf Me.ActiveControl Is Syncfusion.Windows.Forms.ButtonAdv = False Then
            Save_OptionalPostDated()
        End If
    End Sub
    <Obsolete()> _
    Private Sub cbo_CurrencyType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.Visible = True AndAlso e.KeyCode = Keys.Enter Then MoveCursor(grd1)

    End Sub
    <Obsolete()> _
    Private Sub cbo_CurrencyType_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub
    <Obsolete()> _
    Private Sub grd1_CurrentCellActivating(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCurrentCellActivatingEventArgs)


    End Sub

#End Region
#Region " Helpers "

    ''' <summary>Texts of the stock journal's messages.</summary>
    Private NotInheritable Class Messages
        Public Const E_NeedStockItem As String = "Select a stock item first."
        Public Const E_NoSuchStockItem As String = "No stock item of that name."
        Public Const E_NoSuchGodown As String = "No godown of that name."
    End Class

    Private Const MsgBoxPrompt_RegExp_VoucherNo As String = "The voucher number may hold only letters, digits, '/', '-' and '.'."
    ''' <summary>
    ''' The * lets an empty number match. "SJ/12-3.A" passes, but "SJ 12" fails on the space.
    ''' </summary>
    Private Const Regex_VoucherNo As String = "^[A-Za-z0-9/\-\.]*$"
    Private Const CConst_NotApplicable As String = "Not Applicable"
    Private Const MessageAllAllocatedtoParticularGodown As String = "is already allocated to the godown "
    Private Const MessageSelectDifGodown As String = ". Select a different godown."
    ''' <summary>The prefix of the code of a batch added from the allocation view.</summary>
    Private Const sNew As String = "New"
    Private Const VoucherTypeStockJournal As String = "Stock Journal"

    ''' <summary>Set while the quantity is written back from the rate, so the cell handlers do not recompute.</summary>
    Private mWritingQuantity As Boolean
    ''' <summary>
    ''' A single counter feeds both the view's new batch codes and new line codes in ValidateLine.
    ''' The first value is 1, and loading another voucher does not reset it.
    ''' </summary>
    Private mNewBatchID As Integer
    ''' <summary>The date a new voucher takes (Nothing: today).</summary>
    Private mVoucherDate As Date
    ''' <summary>
    ''' Written by ResetTimer on each user activity.
    ''' </summary>
    Private mLastActivity As Date
    ''' <summary>The texts of grd1's current row before an allocation screen opens (BackUPValues).</summary>
    Private mBackup As String()
    ''' <summary>
    ''' One dialog instance is reused for every line, which is why DisplayItemAllocationForm sets
    ''' all its properties on each call.
    ''' </summary>
    Private ReadOnly ItemAllocationView As New ItemAllocationDialog
    Private ReadOnly CostAllocationControl As New CostAllocationDialog
    Private ReadOnly VoucherGodown As New VoucherGodownCheck

    ''' <summary>SQL of the stock item lists (tables of Company.sql: tblStockItem, tblUnitOfMeasurements).</summary>
    Private NotInheritable Class SQLQueries
        ''' <summary>
        ''' Ordered by name, and the LEFT JOIN keeps items whose unit is missing.
        ''' </summary>
        Public Const GetStockItems2 As String = "SELECT s.ID, s.Name, u.sSymbol AS Unit FROM tblStockItem s LEFT JOIN tblUnitOfMeasurements u ON u.iUnitOfMeasureID = s.UnitID ORDER BY s.Name"
        Public Const GetStockItems2NoUnit As String = "SELECT ID, Name FROM tblStockItem ORDER BY Name"
    End Class

    Private Function LoadData(ByVal sql As String) As DataTable
        ' Each query runs through its own DBMisc instance.
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

    ''' <summary>Today's date as typed into the reference number of a voucher dated outside the books.</summary>
    Private ReadOnly Property InputDate() As String
        Get
            ' Day-month-year with dashes, so BeforeLoad writes "." followed by this text.
            Return Today.ToString("dd-MM-yyyy")
        End Get
    End Property

    Private Function GetGrid(ByVal bIsGrid1 As Boolean) As GridExtensions.DataEntryGrid
        ' Behaves the same as GetGridFromIsGrid1.
        Return If(bIsGrid1, grd1, grd2)
    End Function

    ''' <summary>Drops the item line of the row from the journal.</summary>
    Private Sub DeleteBillAllocations(ByVal bIsGrid1 As Boolean, ByVal dRow As Integer)
        Dim code As String = GetGrid(bIsGrid1).Item(dRow, eCol.Hidden).Text
        ' A row with no code has no line, so nothing is removed.
        If String.IsNullOrEmpty(code) Then Return
        ' Only the part before the first '|' is the code, so a plain "17" and StyleFirstRow's
        ' "17|0" find the same line.
        Dim ia As InventoryAllocation = StockJournal.InventoryAllocations.Item(code.Split(Delimiter)(0))
        If ia IsNot Nothing Then StockJournal.InventoryAllocations.Remove(ia)
    End Sub

    ''' <summary>True when grd1 has a row whose Hidden text is tag (after dRow); dRow is set to it.</summary>
    Private Function HasRow(ByVal tag As String, Optional ByRef dRow As Integer = -1) As Boolean
        ' The scan starts after dRow but never below row 1, and runs to RowCount inclusive. The
        ' default -1 scans from 1; HasRow(tag, 4) scans 5 to RowCount and leaves dRow unchanged
        ' when nothing matches.
        For r As Integer = Math.Max(dRow + 1, 1) To grd1.RowCount
            If grd1.Item(r, eCol.Hidden).Text = tag Then
                dRow = r
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Sums the Amount column of the grid into the journal's total of that side.</summary>
    Private Sub SetTotalAmountCol(ByVal bIsGrid1 As Boolean)
        Dim grd As GridExtensions.DataEntryGrid = GetGrid(bIsGrid1)
        Dim total As Decimal = 0
        ' The footer row and any amount that does not parse are skipped. Amounts "100.00", "" and
        ' "50.5" give 150.5. grd1's sum goes to DrTotal and grd2's to CrTotal.
        For r As Integer = iStartRow To grd.RowCount
            Dim d As Decimal
            If grd.Item(r, eCol.Hidden).Text <> V_AMOUNTROW AndAlso Decimal.TryParse(grd.Item(r, eCol.Amount).Text, d) Then total += d
        Next
        If bIsGrid1 Then StockJournal.DrTotal = total Else StockJournal.CrTotal = total
    End Sub

    ''' <summary>Adds the amount row at the end of grd1 when it has none.</summary>
    Private Sub InsertFinalRowsInGrid1()
        If HasRow(V_AMOUNTROW) Then Return
        ' The grid grows by one row, and the new last row (index RowCount) becomes the footer.
        grd1.RowCount += 1
        grd1.Item(grd1.RowCount, eCol.Hidden).Text = V_AMOUNTROW
    End Sub

    Private Sub BackUPValues()
        ' VB's ReDim bound is inclusive, so the backup holds ColCount + 1 texts, one for each
        ' column 0 to ColCount of the current row.
        Dim r As Integer = grd1.CurrentCell.RowIndex
        ReDim mBackup(grd1.ColCount)
        For c As Integer = 0 To grd1.ColCount
            mBackup(c) = grd1.Item(r, c).Text
        Next
    End Sub

    ''' <summary>Points the allocation view at the item line's godown and grid row.</summary>
    Private Sub GetStockItemAllocationChildControls(ByVal IA As InventoryAllocation, ByVal sGodownID As String, ByVal dRow As Integer)
        ItemAllocationView.GodownCode = If(IA.Godown Is Nothing, sGodownID, IA.Godown.Code)
        ItemAllocationView.Row = dRow
    End Sub

    Private Function GetNewBatchID() As Integer
        ' Pre-increment, so the first code handed out is 1.
        mNewBatchID += 1
        Return mNewBatchID
    End Function

    ''' <summary>Shows the godowns of the row's item; False when none was chosen.</summary>
    Private Function DisplayItemAllocation(ByVal grd As GridExtensions.DataEntryGrid, ByVal dRow As Integer) As Boolean
        Dim IA As InventoryAllocation = GetInventoryObject(dRow, grd)
        If IA Is Nothing OrElse IA.StockItem Is Nothing Then Return False
        ' A cancelled view leaves the line and its row unchanged. A choice becomes the line's
        ' godown and appears in the row's Godown cell.
        If Not ItemAllocationView.DisplayGodowns(IA.StockItem, dtItemName) Then Return False
        IA.Godown = New GodownInfo(CInt(ItemAllocationView.SelectedValue), ItemAllocationView.SelectedText)
        grd.Item(dRow, eCol.Godown).Text = ItemAllocationView.SelectedText
        Return True
    End Function

    ''' <summary>Puts a new number into the voucher (bNew, or none yet) and the number box.</summary>
    Private Sub GetVoucherNumber(ByVal bNew As Boolean)
        ' bNew always replaces the number; otherwise a number is fetched only when none exists
        ' yet. The box shows an empty text for a missing number.
        If bNew OrElse String.IsNullOrEmpty(Document.VoucherNumber) Then
            Document.VoucherNumber = GetNewVoucherNumber(DTP_VoucherDate.Value, Document.VoucherTypeID)
        End If
        txtVoucherNo.Text = If(Document.VoucherNumber, String.Empty)
    End Sub

    Private Function MatchRegex(ByVal prompt As String, ByVal pattern As String, ByVal text As String) As Boolean
        ' A Nothing text is matched as empty, so it passes any pattern that accepts empty input.
        Return System.Text.RegularExpressions.Regex.IsMatch(If(text, String.Empty), pattern)
    End Function

    ''' <summary>Notes the time of the user's last activity.</summary>
    Private Sub ResetTimer(ByVal sender As Object, ByVal e As EventArgs)
        ' Takes the system clock's local time of each activity.
        mLastActivity = Now
    End Sub

    ''' <summary>Recomputes both sides' totals after the currency factor changed.</summary>
    Private Sub ChangeCurrencyFactor()
        ' Only the journal's totals change here; the footer rows keep their previous text.
        SetTotalAmountCol(True)
        SetTotalAmountCol(False)
    End Sub

    ''' <summary>Where the item line stands in grd2: its last row and its number of batch rows.</summary>
    Private Function SetStockJournalValue(ByVal ia As InventoryAllocation) As SmartList.BatchAllocation
        Dim sb As New SmartList.BatchAllocation
        sb.Count = ia.BatchAllocations.Count
        ' Later matching rows overwrite earlier ones, so RecordIndex ends on the last grd2 row
        ' tagged with the line's code.
        For r As Integer = 1 To grd2.RowCount
            If grd2.Item(r, eCol.Godown).Tag IsNot Nothing AndAlso CStr(grd2.Item(r, eCol.Godown).Tag) = ia.Code Then sb.RecordIndex = r
        Next
        Return sb
    End Function

    ''' <summary>The godown name of the item lines (the journal's godown when they have none).</summary>
    Private Sub GetInventoryGodown(ByVal list As InventoryAllocationList, ByRef godownName As String, ByVal i As Integer, ByVal voucherType As String)
        godownName = String.Empty
        ' The last line that has a godown decides the name. The journal's godown is used only when
        ' no line has one.
        For Each ia As InventoryAllocation In list
            If ia.Godown IsNot Nothing Then godownName = ia.Godown.Name
        Next
        If StockJournal.Godown IsNot Nothing AndAlso godownName = String.Empty Then godownName = StockJournal.Godown.Name
    End Sub

    ''' <summary>The godowns (tblGodown of Company.sql) as ID, Name and ParticularsType rows.</summary>
    Private Function PrepareGodownBatchtable7(ByVal withBatches As Boolean, ByVal inward As Boolean, ByVal stockItemID As Integer) As DataTable
        ' Every godown is listed by name, and each row gets ParticularsType IsGodown. The
        ' parameters do not narrow the query.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblGodown ORDER BY Name")
        dt.Columns.Add("ParticularsType", GetType(Integer))
        For Each r As DataRow In dt.Rows
            r("ParticularsType") = DRADEREL.eParticulars.IsGodown
        Next
        Return dt
    End Function

    ''' <summary>Writes the total into the grid's last (amount) row.</summary>
    Private Sub AttachFooter(ByVal grd As GridExtensions.DataEntryGrid, ByVal total As Decimal)
        If grd.RowCount < 1 Then Return
        ' The total goes into row RowCount, so the footer row must stay the last row of the grid.
        grd.Item(grd.RowCount, eCol.Amount).Text = total.ToString("0.00")
    End Sub

    ''' <summary>The reference is typed in capitals while Caps Lock is on.</summary>
    Private Sub SetCAPSlocking()
        txt_ReferenceNo.CharacterCasing = If(Control.IsKeyLocked(Keys.CapsLock), CharacterCasing.Upper, CharacterCasing.Normal)
    End Sub

    ''' <summary>Recomputes and shows both sides' totals.</summary>
    Private Sub RefreshTransactionPL()
        ' Totals are summed before the footers are written, because AttachFooter reads them from
        ' the journal.
        SetTotalAmountCol(True)
        SetTotalAmountCol(False)
        AttachFooter(grd1, StockJournal.DrTotal)
        AttachFooter(grd2, StockJournal.CrTotal)
    End Sub

    ''' <summary>Quantity decimals. Guess: two, as for amounts (no per-godown setting is kept).</summary>
    Private Function GetQtyDecimalPlace(Optional ByVal info As IGodownInfo = Nothing) As Integer
        Return DecimalPlaces.Amount
    End Function

    ''' <summary>Writes the item line's item (name and tag) into the grid cell.</summary>
    Private Sub SetGridCellValue(ByVal col As Integer, ByVal dRow As Integer, ByVal bIsHeader As Boolean, ByVal IA As InventoryAllocation, ByVal grd As GridExtensions.DataEntryGrid)
        grd.Item(dRow, col).Tag = IA.StockItem
        grd.Item(dRow, col).Text = If(IA.StockItem Is Nothing, String.Empty, IA.StockItem.Name)
    End Sub

    ''' <summary>A line that is no stock item has no godown: its godown cell is cleared.</summary>
    Private Sub UpdateGodownList(ByVal isStockItem As Boolean, ByVal grd As GridExtensions.DataEntryGrid, ByVal productCol As Integer, ByVal godownCol As Integer)
        ' Acts on the grid's current row, not on a row passed in.
        If Not isStockItem Then grd.Item(grd.CurrentCell.RowIndex, godownCol).Text = String.Empty
    End Sub

    Private Sub DeleteItemsRows(ByVal dRow As Integer, ByVal bIsGrid1 As Boolean)
        ' Removes only the single row below dRow.
        DeleteRows(bIsGrid1, dRow + 1, dRow + 1)
    End Sub

    ''' <summary>Writes the item line of the row back into the grid's columns.</summary>
    Private Sub FillGridColsFromRowObject(ByVal dRow As Integer, ByVal bIsGrid1 As Boolean)
        Dim grd As GridExtensions.DataEntryGrid = GetGrid(bIsGrid1)
        Dim IA As InventoryAllocation = GetInventoryObject(dRow, grd)
        If IA Is Nothing Then Return
        SetGridCellValue(eCol.ProductName, dRow, False, IA, grd)
        ' Plain ToString is used here, so quantities and amounts are not given GridLoad3's fixed
        ' decimal formats.
        grd.Item(dRow, eCol.Quantity).Text = IA.ActualQty.ToString()
        grd.Item(dRow, eCol.Amount).Text = IA.Amount.ToString()
    End Sub

    ''' <summary>Redraws the grid after rows were removed above dRow.</summary>
    Private Sub ShiftGridRows(ByVal dRow As Integer, ByVal bIsGrid1 As Boolean)
        GetGrid(bIsGrid1).Refresh()
    End Sub

    ''' <summary>Drops the item lines whose rows were deleted.</summary>
    Private Sub CleanAllocations()
        ' Removes every line whose IsDeleted flag is set.
        StockJournal.InventoryAllocations.RemoveAll(Function(ia) ia.IsDeleted)
    End Sub

    ''' <summary>Opens the allocation screen of the row's item line; False when it was cancelled.</summary>
    Private Function DisplayInventoryAllocation(ByVal dRow As Integer, ByVal bIsGrid1 As Boolean, ByVal qty As Decimal, ByVal amount As Decimal, ByVal mode As Integer) As Boolean
        ' Only the grid and row reach the allocation view; the quantity, amount and mode are not
        ' passed on.
        Return DisplayItemAllocation(GetGrid(bIsGrid1), dRow)
    End Function

    ''' <summary>True when no voucher class (or "Not Applicable") is chosen.</summary>
    Private Function IsVoucherClassNA() As Boolean
        ' An empty selection (-1) counts as not applicable, the same as choosing the "Not
        ' Applicable" text.
        Return Cbo_VoucherClass.SelectedIndex < 0 OrElse Cbo_VoucherClass.Text.Trim = CConst_NotApplicable
    End Function

    ''' <summary>The STK_JRNL number of a grid column (item, quantity, amount); the column itself otherwise.</summary>
    Private Function GetGridColIndex(ByVal grd As GridExtensions.DataEntryGrid, ByVal col As Integer) As Integer
        ' For example, eCol.Quantity (6) gives 12, while eCol.Godown (2) comes back as 2.
        Select Case col
            Case eCol.ProductName : Return STK_JRNL.ItemName
            Case eCol.Quantity : Return STK_JRNL.Quantity
            Case eCol.Amount : Return STK_JRNL.Amount
            Case Else : Return col
        End Select
    End Function

    ''' <summary>Widens the column to its header text.</summary>
    Private Sub SetCaptionLength(ByVal grd As GridExtensions.DataEntryGrid, ByVal col As Integer)
        ' Measures the header text in row 0 with the grid's font and adds 8 pixels. The column is
        ' only widened, never narrowed.
        Dim w As Integer = TextRenderer.MeasureText(grd.Item(0, col).Text, grd.Font).Width + 8
        If grd.ColWidths(col) < w Then grd.ColWidths(col) = w
    End Sub

    Private Sub ShowError(ByVal message As String)
        ShowErrorMsgBox(message)
    End Sub

    ''' <summary>Totals the grid's amounts into its last row.</summary>
    Private Sub GrandTotal(ByVal grd As GridExtensions.DataEntryGrid, ByVal totalCol As Integer, ByVal qtyCol As Integer, ByVal amountCol As Integer)
        ' The side comes from which grid is passed, and both the sum and the footer cover only its
        ' Amount column.
        SetTotalAmountCol(grd Is grd1)
        AttachFooter(grd, If(grd Is grd1, StockJournal.DrTotal, StockJournal.CrTotal))
    End Sub

    ''' <summary>
    ''' Refuses a line without an item or with no quantity. Guess: the closing stock is not compared.
    ''' </summary>
    Private Function ValidateStock(ByVal godown As String, ByVal bInward As Boolean, ByVal item As StockItemInfo, ByVal qty As Decimal, ByVal IA As InventoryAllocation) As Boolean
        ' A missing item and a quantity of 0 or less get the same "Select a stock item first."
        ' message, so a quantity of 0 is refused like a missing item.
        If item Is Nothing OrElse qty <= 0 Then
            ShowErrorMsgBox(Messages.E_NeedStockItem)
            Return False
        End If
        Return True
    End Function

    ''' <summary>The optional / post-dated choice changed: the voucher has unsaved changes.</summary>
    Private Sub Save_OptionalPostDated()
        ' Only marks the voucher unsaved; the check boxes are copied into the journal in Save.
        Document.IsSaved = False
    End Sub

#End Region
#Region " Helpers of the item cell "

    Private Const MsgBoxPrompt_RegExp_Number As String = "Enter a number."
    Private Const Regex_Number As String = "^-?[0-9]*\.?[0-9]*$"
    Private Const MessageNotNumeric As String = " must be a number."
    ''' <summary>The item cell's answer when the item did not change (set False once a new item is taken).</summary>
    Private bstockJournal As Boolean = True
    ''' <summary>Rows of the other grid waiting to be filled (Nothing: none).</summary>
    Private EmptyRowIndex As List(Of Integer)
    ''' <summary>The columns copied into the other grid's second row.</summary>
    Private dColumnNames As Integer() = {eCol.Godown, eCol.Batch}

    ''' <summary>
    ''' True when the item entered in the row (iID) differs from the row's line: the old line and
    ''' its rows below are then removed.
    ''' </summary>
    Private Function ValidateItemIDandDeleteChildRows(ByVal dRow As Integer, ByVal iID As Integer, ByVal bIsGrid1 As Boolean, ByVal voucherType As String, ByVal bCostNeeded As Boolean, ByVal bIsInward As Boolean, ByVal bDelete As Boolean) As Boolean
        Dim IA As InventoryAllocation = GetInventoryObject(dRow, GetGrid(bIsGrid1))
        ' The same item on the same line gives False, so ValidateGrid falls back to bstockJournal.
        ' A row with no line gives True without deleting anything.
        If IA IsNot Nothing AndAlso IA.StockItem IsNot Nothing AndAlso IA.StockItem.ID = iID Then Return False
        If IA IsNot Nothing AndAlso bDelete Then DeleteRowsIfItemChanged(dRow, bIsGrid1)
        Return True
    End Function

    ''' <summary>Notes which grid the user works in.</summary>
    Private Sub LogAction(ByVal grd As GridExtensions.DataEntryGrid)
        ActiveGrid = grd.Name
    End Sub

    ''' <summary>Takes the item of the row into a new line of the journal; False when the cell holds no item.</summary>
    Private Function GetStockJournalDetails(ByVal grd As GridExtensions.DataEntryGrid, ByVal dRow As Integer, ByVal dCol As Integer, ByVal sValue As String) As Boolean
        If String.IsNullOrEmpty(sValue) Then Return False
        Dim IA As New InventoryAllocation()
        ' The code comes from the current time: the OLE date times 100000, rounded. One unit is
        ' 1/100000 of a day, or 0.864 seconds.
        IA.Code = CStr(Math.Round(Now.ToOADate * 100000))
        IA.StockItem = New StockItemInfo() With {.Name = sValue}
        Dim id As Integer
        ' The item ID is set only when the item cell's Tag parses as an integer; otherwise it
        ' keeps its default.
        If grd.Item(dRow, eCol.ProductName).Tag IsNot Nothing AndAlso Integer.TryParse(CStr(grd.Item(dRow, eCol.ProductName).Tag), id) Then IA.StockItem.ID = id
        StockJournal.InventoryAllocations.Add(IA)
        grd.Item(dRow, eCol.Hidden).Text = IA.Code
        Return True
    End Function

    ''' <summary>Copies the item row into the other grid at row.</summary>
    Private Sub PasteFirstRowDetails(ByVal row As Integer, ByVal grd As GridExtensions.DataEntryGrid, ByVal count As Integer)
        ' Grows the grid when needed, then copies the Hidden text of grd1's row just above row
        ' into this grid.
        If grd.RowCount < row Then grd.RowCount = row
        grd.Item(row, eCol.Hidden).Text = grd1.Item(row - 1, eCol.Hidden).Text
    End Sub

    ''' <summary>Copies the given columns of the item's second row into the other grid.</summary>
    Private Sub PasteSecondRowDetails(ByVal dColumnNames As Integer(), ByVal Row As Integer, ByVal GrdClassName As GridExtensions.DataEntryGrid)
        ' Grows the target grid when needed, then copies grd1's Godown and Batch texts from the
        ' same row number.
        If GrdClassName.RowCount < Row Then GrdClassName.RowCount = Row
        For Each c As Integer In dColumnNames
            GrdClassName.Item(Row, c).Text = grd1.Item(Row, c).Text
        Next
    End Sub

    ''' <summary>True when the row has an item before a quantity or rate is typed.</summary>
    Private Function CheckGridValuesEntered(ByVal dRow As Integer, ByVal dCol As Integer, ByVal sValue As String) As Boolean
        ' Only checks that grd1's row has a line code; the value typed is not read.
        Return Not String.IsNullOrEmpty(grd1.Item(dRow, eCol.Hidden).Text)
    End Function

    ''' <summary>Date.Compare of the two dates (negative: d1 earlier).</summary>
    Private Function DateCompare(ByVal d1 As Date, ByVal d2 As Date) As Integer
        ' Only the date parts are compared, so 09:00 and 17:00 on the same day give 0.
        Return Date.Compare(d1.Date, d2.Date)
    End Function

#End Region
End Class
