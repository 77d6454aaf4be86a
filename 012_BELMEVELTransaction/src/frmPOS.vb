#Region " Imports "

Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Collections.ObjectModel
Imports BELMEVEL.BL.Common
Imports BELMEVEL.Common
Imports Syncfusion.Windows.Forms.Grid
Imports DRADEREL
Imports DAL.DBHelper

#End Region

Partial Public Class frmPOS
    Inherits frmVoucherBase
    Implements BELMEVEL.ITrackFeatures, ITransaction, BELMEVEL.IWindowID

#Region " Class Variables "

    'Class BL decclaration
    Private Const V_ITEMTOTAL As String = "ItemTotal"
    Private Const InventoryAllocations As String = "IA"
    Private Const sItemCode As String = "ITEMID"
    Private Const NOTSPECIFIED As String = "Not Specified"
    Private internalMemoryCache As Cache.CacheManager
    ''' <summary>
    ''' Member names are turned into string cache keys with ToString, so renaming a member
    ''' changes its key.
    ''' </summary>
    Private Enum CacheKeys : [FillPartyList] : [GetStockItemClosing] : [FillLedger] : [FillTaxLedger] : End Enum
    Private colWidthIndexer As System.Collections.ArrayList
    Private dtItemName As DataTable
    ''' <summary>The date and id of the voucher on screen as the look-ups and saves take them, and whether the screen is loading.</summary>
    ''' <summary>The POS invoice on screen.</summary>
    Private voucher As New DRADEREL.POSInvoice
    Private voucher_date As Date
    Private voucher_id As Integer
    Private isLoading As Boolean
    ''' <summary>The item line of each item row of grd.</summary>
    Private ReadOnly mItems As New Dictionary(Of Integer, InventoryAllocation)

    ''' <summary>Guess: labels of the base currency and the tax ledger detail panel the screen shows (not placed by the designer).</summary>
    Private lbl_Base_Val As New Label
    Private lbl_Base_val_count As New Label
    Private LedgerDetail As New Panel

    ''' <summary>Shows the base currency's short form (symbol) in the label.</summary>
    Private Sub SetBaseCurrencyShortFormEx(ByVal lbl As Label)
        lbl.Text = Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol
    End Sub

    ''' <summary>The item and ledger grids get their header rows and column counts.</summary>
    Private Sub ResuabableGridLayout()
        grd.Rows.HeaderCount = 0
        grd1.Rows.HeaderCount = 0
    End Sub

    ''' <summary>Fills the tax ledger row's details (rate and side) as any ledger row's.</summary>
    Private Sub FillTaxLedgerDetails(ByVal rowIndex As Integer)
        FillLedgerDetails(rowIndex)
    End Sub

    ''' <summary>Whether a ledger of that name exists under groups of the type.</summary>
    Private Function LineName_Local(ByVal ledgerName As String, ByVal groupType As LedgerGroupType) As Boolean
        Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT Name FROM LEDGER WHERE Name = @p0 AND ParentID = @p1", ledgerName, CInt(groupType))
        Return dt IsNot Nothing AndAlso dt.Rows.Count > 0
    End Function

    ''' <summary>Guess: the name of the ledger a voucher master code stands for (NTS: not specified tax, STS: sales tax).</summary>
    Private Function VoucherMaster(ByVal code As String) As String
        Select Case code
            Case "NTS" : Return NOTSPECIFIED
            Case "STS" : Return "Sales Tax"
        End Select
        Return code
    End Function

    ''' <summary>Guess: the ledger type (normal 0, bill-wise 1) of the tax kind's ledgers, as set for the company.</summary>
    Private Function LedgerType(ByVal taxKind As String) As Integer
        Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT LedgerType FROM LEDGER WHERE Name = @p0", taxKind)
        If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CInt(dt.Rows(0)(0))
    End Function

    ''' <summary>Creates a ledger of the name and type (normal or bill-wise) under Duties and Taxes.</summary>
    Private Sub CreateLedger_Local(ByVal ledgerName As String, ByVal ledType As Integer)
        Call New Global.BELMEVEL.DBMisc().ExecSQLQuery("INSERT INTO LEDGER (Name, LedgerType, ParentID) VALUES (@p0, @p1, @p2)", ledgerName, ledType, CInt(LedgerGroupType.Duties_Taxes))
    End Sub

    ''' <summary>
    ''' Guess: the item line without batch lines gets one default batch line with the whole
    ''' quantity and amount ("Primary Batch"); a line that has batch lines keeps them.
    ''' </summary>
    Private Sub FillDefaultBatchAllocationsList(ByVal IA As InventoryAllocation)
        If IA Is Nothing OrElse IA.BatchAllocations.Count > 0 Then Exit Sub
        IA.BatchAllocations.Add(New BatchAllocation With {.BatchName = "Primary Batch", .Quantity = IA.Quantity, .Amount = IA.Amount})
    End Sub

    ''' <summary>Readies the voucher for its save: it keeps the id of the voucher on screen.</summary>
    Private Sub BeforeSaveVoucher(ByVal iVouchersID As Integer)
        voucher_id = iVouchersID
    End Sub

    ''' <summary>The date of the voucher on screen.</summary>
    Private ReadOnly Property VoucherDate() As Date
        Get
            Return dtp_VoucherDate.Value
        End Get
    End Property

    ''' <summary>The id of the voucher on screen (0 while new).</summary>
    Private ReadOnly Property VoucherId() As Integer
        Get
            Return VouchersID
        End Get
    End Property

    ''' <summary>An amount as the tender labels show it (two decimals, grouped).</summary>
    Private Function ShowMoney(ByVal amount As Decimal) As String
        Return amount.ToString("#,##0.00")
    End Function
    Private iStartRow As Integer
    Private dtLedgerName As DataTable
    Private ItemID As Integer
    Private dtUnitsforConversion As DataTable
    Private dtUnit As DataTable 'Dont Delete
    ''' <summary>
    ''' VAT=5 and SAT=6 are set explicitly; the others count up from 1.
    ''' </summary>
    Private Enum TypeOfDuty : [Additional_Duty] = 1 : [On_Total_Sales] : [Surcharge_On_Tax] : [Tax_based_On_Rate] : SAT = 6 : VAT = 5 : End Enum
    Private Enum TypeOfCalculation : [AdditionalExcise] = 1 : [FlatRate_2] : [Surcharge_3] : [TotalAmountRounding_4] : [UserDefinedValue_5] : [BasedOnQuantity_6] : [OnCurrentSubTotal_7] : [OnItemRate_8] : [OnTotalSales_9] : [OnVATRate_10] : [OnSATRate_11] : End Enum
    ''' <summary>
    ''' Item columns start at 3: ItemName=3 through Amount=9.
    ''' </summary>
    Private Enum eCol : [ItemName] = 3 : [ActualQty] : [BilledQty] : [Rate] : [Per] : [Discount] : [Amount] : End Enum
    Private Enum eColPayment : [Heading] = 1 : [Narration] : End Enum
    ' The invoice numbering of the voucher type: prefix, suffix, last number used and whether numbering is on ("0" = off).
    Private Enum eVoucherPrefixInfo : [Prefix] : [Suffix] : [CurrentNumber] : [Frozen] : End Enum
    Private VoucherPrefix_Local(eVoucherPrefixInfo.Frozen) As String
    Private Invoice As InvoiceVoucher
    Private AmountToCalculate As Decimal
    Private VoucherTypeId, OldLedgerId As Integer
    Private bIsDiscount As Boolean
    Private bIsItemInvoice As Boolean
    Private iCurrentRow As Integer
    Private isFromSave As Boolean
    ''' <summary>
    ''' Holds one additional-entry rule: calculation type, percent, rounding method and limit,
    ''' removal when zero, and unit basis.
    ''' </summary>
    Private Class AdditionalAccountingEntries
        Public TypeofCalculation As Integer
        Public valuePercent As Decimal
        Public RoundingMethod As Integer
        Public RoundingLimit As Decimal
        Public RemoveIfZero As Boolean
        Public UnitValueBasis As String
    End Class
    Private AllowSalesReturn As Boolean
    Private baseCurrencyDecimalPlace As Integer

#End Region

#Region "Constructors"

    Public Sub New()
        ' Without arguments the form opens as a PosSales voucher.
        MyBase.New(clsVchTypes.PosSales)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal VoucherTypeID As Integer)
        MyBase.New(VoucherTypeID)
        InitializeComponent()
        Me.VoucherTypeId = VoucherTypeID
    End Sub

    Public Sub New(ByVal VoucherTypeAbbr As String, ByVal VoucherTypeID As Integer)
        MyBase.New(VoucherTypeAbbr, VoucherTypeID)
        InitializeComponent()
        Me.VoucherTypeId = VoucherTypeID

    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date)
        ' Chains to the (String, Integer) constructor, so the base and components are set up
        ' before the date text is assigned.
        MyClass.New(laVoucherTypeAbbr, laVoucherTypeID)
        dtp_VoucherDate.Text = voucherDate
    End Sub

#End Region

#Region " FillGrid/ Formating Grid "

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)

    End Sub
    ''' <summary>
    ''' Returns an empty string when the date control has no value. A date of 01-Jan-1900 counts
    ''' as unset, so today's day name is used instead.
    ''' </summary>
    Private Function SetWeekDay() As String
        Dim dDate As DateTime
        If dtp_VoucherDate.Value = Nothing Then
            Return ""
        End If
        If CDate(dtp_VoucherDate.Text) = CDate("01-jan-1900") Then
            dDate = Date.Now.Date.ToString
        Else
            dDate = dtp_VoucherDate.Text
        End If

        Return dDate.DayOfWeek.ToString

    End Function
    Private Sub BeforeLoad(ByVal VoucherDate As Date)
        'Get all the table object from cache
        If DRADEREL.Globals.POS_ShowItems = "YES" Then
            pnlQuickAccessButtons.Show()
        Else
            pnlQuickAccessButtons.Hide()
        End If
        internalMemoryCache = BELMEVEL.Cache.CacheManager.Instance
        ' Set this before the cache calls below, because the FillLedger factory reads the
        ' voucher_date field, not the parameter.
        voucher_date = VoucherDate
        internalMemoryCache.GetOrAddExisting(CacheKeys.GetStockItemClosing.ToString, Function() (BL.Inventory.frmStockItem.GetStockItemClosing(VoucherDate, 0, , DRADEREL.Globals.IsOpeningAllowedAfterTransactions())))
        ' Uses the same GetStockItemClosing key as the line above, so both calls share one
        ' cache entry.
        dtItemName = internalMemoryCache.GetOrAddExisting(CacheKeys.GetStockItemClosing.ToString, Function() (BL.Inventory.frmStockItem.GetStockItemClosing(VoucherDate)))
        dtLedgerName = internalMemoryCache.GetOrAddExisting(CacheKeys.FillLedger.ToString, Function() (BL.Inventory.frmStockItem.FillLedgerCombo(voucher_date)))
        internalMemoryCache.GetOrAddExisting(CacheKeys.FillTaxLedger.ToString, Function() (GetTaxLedgerDatatableOptimize()))
        GetStockItemDatatableOptimized()

        'Initialize POS object
        GetPOSObject()

        ' Initialize grid layout and width array 
        ResuabableGridLayout()
        colWidthIndexer = New System.Collections.ArrayList()
        ' Widths for eight columns, in column order.
        colWidthIndexer.AddRange(New Integer() {30, 130, 110, 80, 60, 80, 80, 20})

        ' Disable toolbar button
        BELMEVEL.Common.UI.TabControl.DisableToolBarButtons(Me)
    End Sub

    ''' <summary>
    ''' Pairs every tax-ledger row with every item row. Only OnVATRate_10 and OnSATRate_11
    ''' produce an amount. For example, an item amount of -250.00 at a rate of 5 gives 12.50.
    ''' </summary>
    Private Sub CalculateTaxLedgersAmountAsPerItemAmount()
        Dim allTaxLedgerRows = grd1.GetRows(1)
        Dim allItemRows = grd.GetRows(1)
        Dim dItemAmount As Decimal
        Dim dTaxPercent As Decimal
        Dim AAOfTaxLedger As AccountingAllocation = Nothing, AAOfItem As InventoryAllocation = Nothing
        ' Does nothing when either grid has no rows.
        If Not allTaxLedgerRows Is Nothing AndAlso Not allItemRows Is Nothing AndAlso allTaxLedgerRows.Count > 0 AndAlso allItemRows.Count > 0 Then
            For Each TaxLedgerRow In allTaxLedgerRows
                For Each ItemRows In allItemRows
                    ' Both objects are looked up by the row's MGRID. The sub-ledgers looped
                    ' over come from the tax ledger's UnitValueBasis, indexed by the item's
                    ' LedgerID.
                    AAOfTaxLedger = GetTaxLedgerObject(TaxLedgerRow.MGRID)
                    AAOfItem = GetInventoryObject(ItemRows.MGRID)
                    ' Searching RefLedID into associatedLedger
                    For Each sublayer1 In If(CType(IIf(TypeOf AAOfTaxLedger.UnitValueBasis Is String, New clsItemLedBuilder(CStr(IIf(TypeOf AAOfTaxLedger.UnitValueBasis Is String, AAOfTaxLedger.UnitValueBasis, Nothing))), Nothing), clsItemLedBuilder).AssociatedLedger Is Nothing, Nothing, New clsItemLedBuilder(CStr(IIf(TypeOf AAOfTaxLedger.UnitValueBasis Is String, AAOfTaxLedger.UnitValueBasis, Nothing))).AssociatedLedger.Item(CInt(IIf(TypeOf CObj(AAOfItem.LedgerID) Is Integer, AAOfItem.LedgerID, Nothing))).SubLayer1)
                        ' Math.Abs makes a negative (return) amount give a positive tax base.
                        ' The amount is rounded to CurrencyRoundOffNumber before the
                        ' percentage is applied.
                        dItemAmount = Math.Abs(Decimal.Round(AAOfItem.Amount, DRADEREL.Globals.CurrencyRoundOffNumber))
                        Select Case AAOfTaxLedger.InterestType

                            Case TypeOfCalculation.AdditionalExcise
                                ' Not handled

                            Case TypeOfCalculation.FlatRate_2
                                ' Not handled

                            Case TypeOfCalculation.Surcharge_3
                                ' Not handled

                            Case TypeOfCalculation.TotalAmountRounding_4
                                ' Not handled

                            Case TypeOfCalculation.UserDefinedValue_5
                                ' Not handled

                            Case TypeOfCalculation.BasedOnQuantity_6
                                ' Not handled

                            Case TypeOfCalculation.OnCurrentSubTotal_7
                                ' Not handled

                            Case TypeOfCalculation.OnItemRate_8
                                ' Not handled

                            Case TypeOfCalculation.OnTotalSales_9
                                ' Not handled


                            Case TypeOfCalculation.OnVATRate_10, TypeOfCalculation.OnSATRate_11
                                ' The rate is read from the sub-ledger's ClosingBalance as a
                                ' percentage.
                                dTaxPercent = sublayer1.ClosingBalance
                                AAOfTaxLedger.Amount = Decimal.Round(dItemAmount * (dTaxPercent / 100), DRADEREL.Globals.CurrencyRoundOffNumber)
                                ' TaxAmount is added to and never reset here, so running this
                                ' again adds the tax a second time. The ledger's Amount is
                                ' overwritten on each pass and keeps the last share computed.
                                AAOfItem.TaxAmount += AAOfTaxLedger.Amount

                        End Select
                    Next
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes only when a row above 0 is current, the cursor is in column 1, and
    ''' AllowSalesReturn was granted at load.
    ''' </summary>
    Protected Overrides Sub Delete()

        ' Only row with voucher ID can be deleted
        If grd.Row > 0 AndAlso grd.Col = 1 AndAlso AllowSalesReturn Then
            Dim mGuid As String = grd.GetText(grd.Row, BELMEVEL.Common.GridCommonColumns.mGuid)
            Dim mMgrTypeID As eMgrTypeId = grd.GetText(grd.Row, BELMEVEL.Common.GridCommonColumns.mMgrTypeID)
            Dim iVoucherID As Integer = grd.GetText(grd.Row, BELMEVEL.Common.GridCommonColumns.VoucherID)
            Dim iLineID As Integer = grd.GetText(grd.Row, BELMEVEL.Common.GridCommonColumns.mLineID)
            Dim sLedName As String = grd.GetText(grd.Row, BELMEVEL.Common.GridCommonColumns.mMgrName)
            Dim iRowIndex As Integer = 1
            ' When row 1 is hidden, the first visible row is 2.
            If Not grd.TableModel.Rows(1) Is Nothing AndAlso grd.TableModel.Rows(1).IsHidden Then
                iRowIndex = 2
            End If

            ' If the first visible row is blank, rows are reordered with MoveRow and the row
            ' count is kept. Otherwise the current row is removed.
            If grd.GetText(iRowIndex, 1) = "" Then
                If grd.GetText(grd.Row, 1) <> "" Then
                    For iRow As Integer = grd.Row To grd.RowCount
                        If grd.GetText(iRow + 1, 1) <> "" Then
                            grd.Table.MoveRow(iRow + 1, iRow)
                        Else
                            grd.Table.MoveRow(iRowIndex, iRow)
                            Exit For
                        End If
                    Next
                End If
            Else
                grd.Table.Rows.RemoveAt(grd.Row)
            End If
            grd.Row -= 1
            Dim dRow As Integer = grd.RowCount
            ' The tax grid is emptied and reset to 5 rows before its defaults are rebuilt from
            ' row 0's inventory object.
            grd1.Table.Rows.Clear()
            ' Five rows is the tax grid's starting size.
            grd1.RowCount = 5

            FillDefaultAccountingAllocationsList(GetInventoryObject(0))

            txtInvoiceNo.Focus()
            ShowTotal()
            grd.CurrentCell.Activate()

        End If
    End Sub
    ''' <summary>
    ''' Only rows carrying a TagObject are considered. Only allocations with a LineID (already
    ''' saved) are deleted from the database. Totals are refreshed in every case.
    ''' </summary>
    Private Sub DelRow(ByVal dRow As Integer)

        Dim mGuid As String, mMgrTypeID As eMgrTypeId, iVoucherID As Integer, iLineID As Integer, sLedName As String
        ' Vch detail has to be deleted irrespctive of deleting vch or its detail
        If Not grd.Table.Rows(dRow).TagObject Is Nothing Then
            mGuid = grd.GetText(dRow, BELMEVEL.Common.GridCommonColumns.mGuid)
            mMgrTypeID = grd.GetText(dRow, BELMEVEL.Common.GridCommonColumns.mMgrTypeID)
            iVoucherID = grd.GetText(dRow, BELMEVEL.Common.GridCommonColumns.VoucherID)
            iLineID = grd.GetText(dRow, BELMEVEL.Common.GridCommonColumns.mLineID)
            sLedName = grd.GetText(dRow, BELMEVEL.Common.GridCommonColumns.mMgrName)

            ' If voucher was saved, delete detail from DB, its tag object is not nothing
            If Not grd.Table.Rows(dRow).TagObject Is Nothing Then
                Dim AA = CType(grd.Table.Rows(dRow).TagObject, AccountingAllocation)
                If Not AA.LineID Is Nothing Then

                    clsEntry.DeleteVoucherDetail(mGuid, mMgrTypeID, iVoucherID, iLineID)
                    ' Remove Vch detail from its object
                    AA.RemoveUnReferencedVoucherDetails()

                End If
            End If
        End If

        ' Update total
        ShowTotal()
    End Sub
    Private Function DisplayBatchDetailsForm(ByVal IA As InventoryAllocation) As Object

    End Function
    ''' <summary>
    ''' A new bill takes the next number of its voucher type on the bill's date (004 NumberingVoucher,
    ''' as the other voucher windows); an opened bill keeps its own.
    ''' </summary>
    Private Sub DisplayNewVoucherNumber()
        If Not IsInEditMode Then txtInvoiceNo.Text = GetNewVoucherNumber(VoucherDate, VoucherTypeID)
    End Sub
    Private Sub EmptyFill(Optional ByVal mType As String = "")

    End Sub
    Sub EmptyFill() Implements ITransaction.EmptyFill

    End Sub
    ''' <summary>
    ''' Any setting text other than "Disable QA Buttons", including an empty one, maps to "YES".
    ''' The setting is written back only when it differs from Globals, but panel visibility is
    ''' refreshed every time.
    ''' </summary>
    Sub FeaturesChanged() Implements BELMEVEL.ITrackFeatures.FeaturesChanged
        ' Check weather value was changed
        Dim POS_ShowItems_As_String As String = CStr(UserTrackFeatures.ReadSetting(eFeaturesMenuPOS.POS_ShowItems, ""))
        Dim new_POS_ShowItems As String = CStr(IIf(POS_ShowItems_As_String = "Disable QA Buttons", "NO", "YES"))
        ' As value was changed, save it in DB
        If new_POS_ShowItems <> DRADEREL.Globals.POS_ShowItems Then
            DRADEREL.Globals.POS_ShowItems = CStr(IIf(POS_ShowItems_As_String = "Disable QA Buttons", "NO", "YES"))
            UserTrackFeatures.UpdateVal(eFeaturesMenuPOS.POS_ShowItems, POS_ShowItems_As_String)
        End If
        If DRADEREL.Globals.POS_ShowItems = "YES" Then
            pnlQuickAccessButtons.Show()
        Else
            pnlQuickAccessButtons.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Stops when no stock item matches the barcode. BarCode is a Long, so the filter compares
    ''' against its digits as text.
    ''' </summary>
    Private Sub FillDefaultBatchAllocationsList(ByVal IA As InventoryAllocation, ByVal BarCode As Long)
        ' Check weather any item exist with Barcode
        Dim dr() As DataRow = BL.Inventory.frmStockItem.GetStockItems(VoucherDate).Select("STOCKITEMBARCODE ='" & BarCode & "'")
        If Not dr.Length > 0 Then
            Exit Sub
        End If
        ' Process item batch allocation 
        FillDefaultBatchAllocationsList(IA)
    End Sub

    Private Sub FillGridAsPerVoucherClassDefined()

    End Sub
    ''' <summary>
    ''' Totals are filled first, and both grids' cell text is bound only after that.
    ''' </summary>
    Sub FillItemDetails()
        ShowTotal()

        FillSubtotal()

        FillTaxAmount()

        FillTotal()

        FillBalance()

        grd.DataBindGridCellText()
        grd1.DataBindGridCellText()
    End Sub
    Private Sub FillLedgerDetails(ByVal rowIndex As Integer)

    End Sub
    Private Sub FillPartyList()

    End Sub
    ''' <summary>
    ''' Assigning iRow inside the loop changes where the For loop continues.
    ''' </summary>
    Private Sub FillPaymentDetails()

        Dim AAList As AccountingAllocations = voucher.AccountingAllocations, isValidRow As Boolean = False
        ' Process all row to find, any payment detail
            For iRow As Integer = 1 To grd1.RowCount

                With AAList

                    ' Find which ledger is Cash/bank lefger
                    If Not .StandardTotalAmount = 0 Then

                        If grd.RowCount < iRow Then
                            ' Case when tax ledger is deleted for any item
                            ' No voucher tax detail available
                            grd.CurrentCell.Activate()
                            grd.MoveToCurrentCell(grd.Row, eCol.ItemName)
                        Else
                            ' Fill amount
                            iRow = grd1.Row
                        End If

                    End If

                End With
            Next

        ShowTotal()

    End Sub
    Private Sub FillVouchersDetails(ByVal mVoucherID As Integer)

        ' Laod voucher based on voucher id
        voucher_id = mVoucherID
        LoadVoucher(mVoucherID)

    End Sub

    Private Function FindRow(ByVal RowText As String) As Integer

        Return 0
    End Function

    Private Sub FillDefaultAccountingAllocationsList(ByVal IA As InventoryAllocation)

    End Sub
    Private Function GetGodownDataTableForAllowStorage() As DataTable


    End Function

    Private Function GetInventoryObject(ByVal iRow As Integer) As InventoryAllocation
        Dim IA As InventoryAllocation = Nothing
        mItems.TryGetValue(iRow, IA)
        Return IA
    End Function

    Private Function GetPartyLedgerObject() As AccountingAllocation

    End Function

    Private Sub CompactInventoryAllocationObject()

    End Sub

    ''' <summary>A new, empty POS invoice of the screen's voucher type, dated as the screen.</summary>
    Private Sub GetPOSObject()
        voucher = New DRADEREL.POSInvoice With {.VoucherTypeID = VoucherTypeID, .VoucherDate = voucher_date}
        mItems.Clear()
    End Sub

    ''' <summary>
    ''' Get row index for multi ledger defined in vch class 
    ''' </summary>
    ''' <param name="iRow">current row index of master grid</param>
    ''' <param name="LedgerID">sales or purchase id</param>
    ''' <returns>valid row index</returns>
    ''' <remarks>
    ''' multi ledger will come default, if any ledger is dirived from multi ledger.
    ''' if multi ledger is defined, value will be inserted at new row always
    ''' otherwise value will be inserted to any empty row or append after last value  
    ''' </remarks>
    Private Function GetRowCounterForMulitiLegderInVoucherClass(ByVal iRow As Integer, ByVal LedgerID As Integer) As Integer

    End Function

    Private Function GetRateOfItem(ByVal IA As InventoryAllocation) As Decimal

    End Function

    Private Function GetSavedMoney() As Decimal

    End Function

    ' Funtion to return the stockitem datatable with optimized load
    Private Function GetStockItemDatatableOptimized() As DataTable

    End Function
    Private Function GetStockItemID(ByVal BarCode As Long) As Integer

    End Function
    ''' <summary>
    ''' Get optimized Tax ledger datatable
    ''' </summary>
    ''' <returns>Datatable of all tax ledgers</returns>
    ''' <remarks></remarks>
    Private Function GetTaxLedgerDatatableOptimize() As DataTable


    End Function

    Private Function GetTaxLedgerObject(ByVal iRow As Integer) As AccountingAllocation

    End Function


    ''' <summary>What the tenders took (the debit lines of the invoice, before change was given).</summary>
    Private Function GetTotalAmountReceived() As Decimal
        Return voucher.AccountingAllocations.OfType(Of AccountingAllocation)().Where(Function(a) a.IsDeemedPositive).Sum(Function(a) If(a.CashTendered <> 0, a.CashTendered, a.Amount))
    End Function

    Private Sub GetVoucherClassDefinedValues(ByVal rowindex As Integer, ByVal AA As AccountingAllocation, ByVal VoucherClassLedgerListID As Integer, ByVal VoucherClassID As Integer)

    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return "frmPOS"
    End Function

    ''' <summary>The item grid: item, actual and billed quantity, rate, per, discount (%) and amount, one free row.</summary>
    Private Sub GridLoad()
        grd.RowCount = 0
        grd.ColCount = eCol.Amount
        grd.RowCount = 1
        grd.SetColVisible(1, False)
        grd.SetColVisible(2, False)
        For Each c As String() In New String()() {New String() {"ItemName", "Item"}, New String() {"ActualQty", "Actual Qty"}, New String() {"BilledQty", "Billed Qty"}, New String() {"Rate", "Rate"}, New String() {"Per", "Per"}, New String() {"Discount", "Disc %"}, New String() {"Amount", "Amount"}}
            grd.SetHeaderName(CInt([Enum].Parse(GetType(eCol), c(0))), c(1))
        Next
        grd.SetColumnWidth(eCol.ItemName, 200)
        grd.Item(1, eCol.Amount).ReadOnly = True
        mItems.Clear()
    End Sub

    ''' <summary>The tax ledger grid: ledger and amount (no tax ledgers are kept, so it stays empty).</summary>
    Private Sub GridLoad1()

        ' Column Style Defination
        colWidthIndexer = New System.Collections.ArrayList
        grd1.RowCount = 0
        grd1.ColCount = eColPayment.Narration
        grd1.SetHeaderName(eColPayment.Heading, "Tax Ledger")
        grd1.SetHeaderName(eColPayment.Narration, "Amount")

    End Sub

    Private Function HasAllowStorage(ByVal GodownId As Integer) As Boolean

    End Function

    ''' <summary>
    ''' Shows the saved invoice with this ID: its number and date, its items (the inventory lines of
    ''' its sales line) and what its tenders took; 0 starts a new, numbered invoice dated as the screen.
    ''' </summary>
    Protected Overrides Sub LoadVoucher(ByVal iVouchersID As Integer)
        MyBase.LoadVoucher(iVouchersID)
        GridLoad()
        If iVouchersID = 0 Then
            GetPOSObject()
            dtp_VoucherDate.Value = voucher.VoucherDate
            DisplayNewVoucherNumber()
        Else
            voucher = CType(DRADEREL.Voucher.GetVoucher(iVouchersID), DRADEREL.POSInvoice)
            VoucherTypeId = voucher.VoucherTypeID
            txtInvoiceNo.Text = If(voucher.VoucherNumber, String.Empty)
            dtp_VoucherDate.Value = voucher.VoucherDate
            For Each AA As AccountingAllocation In voucher.AccountingAllocations
                For Each IA As InventoryAllocation In AA.List_InventoryAllocations
                    Dim row As Integer = grd.RowCount
                    Dim item As DataRow() = dtItemName.Select("StockItemID = " & IA.StockItemID)
                    IA.StockItemName = If(item.Length = 0, String.Empty, CStr(item(0)("StockItemName")))
                    IA.ActualQuantity = IA.Quantity
                    IA.BilledQuantity = IA.Quantity
                    mItems(row) = IA
                    grd.SetText(row, eCol.ItemName, IA.StockItemName)
                    grd.SetText(row, eCol.ActualQty, IA.Quantity.ToString("0.##"))
                    grd.SetText(row, eCol.BilledQty, IA.Quantity.ToString("0.##"))
                    grd.SetText(row, eCol.Rate, IA.Rate.ToString("0.00"))
                    If IA.Discount <> 0 Then grd.SetText(row, eCol.Discount, IA.Discount.ToString("0.##"))
                    grd.SetText(row, eCol.Amount, IA.Amount.ToString("0.00"))
                    grd.RowCount += 1
                Next
            Next
        End If
        FillTotalAmountInlblTender()
        ShowTotal()
    End Sub

    Private Sub RemoveUnnecessaryTaxLedgerTags(ByVal AAL As AccountingAllocations)

    End Sub

    Private Sub ResizeGridsForView(ByVal iStartCol As Integer, ByVal grd As GridControl, ByVal adjustFreeWidthInCol As Integer)

    End Sub

    ''' <summary>
    ''' MyClass calls this class's BeforeSaveVoucher even if a derived class overrides it.
    ''' </summary>
    ''' <summary>
    ''' Saves the bill through 007's POSInvoice: one credit line on the sales ledger (the first
    ''' under Sales Accounts) for the items' total, carrying the item lines (godown and batch), and
    ''' the tenders' debit lines (Tender); change given back comes off the first tender. A bill
    ''' whose tenders do not cover it is refused and stays on screen.
    ''' </summary>
    Protected Overrides Sub Save()
        MyClass.BeforeSaveVoucher(VoucherId)
        If Not grd.SaveGrid() Then Exit Sub
        Dim salesLedger As DataRow() = dtLedgerName.Select("ParentID = " & CInt(LedgerGroupType.Sales_Accounts))
        If salesLedger.Length = 0 OrElse mItems.Count = 0 Then
            ShowErrorMsgBox(frmVoucher.ErrorText(If(mItems.Count = 0, BELMEVEL.ErrorCases.NoInventoryAllocation.ToString(), "No ledger under Sales Accounts.")))
            Exit Sub
        End If
        With voucher
            .VoucherTypeID = VoucherTypeID
            .VoucherDate = VoucherDate
            .VoucherNumber = txtInvoiceNo.Text
            .PartyName = cbo_Ledger.Text
            For Each AA As AccountingAllocation In .AccountingAllocations.OfType(Of AccountingAllocation)().Where(Function(a) Not a.IsDeemedPositive).ToList()
                .AccountingAllocations.Remove(AA)
            Next
            Dim sales As New AccountingAllocation With {.LedgerID = CInt(salesLedger(0)("ID")), .LedgerName = CStr(salesLedger(0)("Name")), .IsDeemedPositive = False}
            For Each IA As InventoryAllocation In mItems.Values
                Dim serials As String() = frmSerialNo.SerialNames(IA)
                If cbo_Godown.SelectedIndex >= 0 Then IA.BatchAllocations.Clear()
                FillDefaultBatchAllocationsList(IA)
                frmSerialNo.Restore(IA, serials)
                If cbo_Godown.SelectedIndex >= 0 Then IA.BatchAllocations(0).GodownName = cbo_Godown.Text
                sales.List_InventoryAllocations.Add(IA)
                sales.Amount += IA.Amount
            Next
            Dim change As Decimal = GetTotalAmountReceived() - sales.Amount
            Dim tender As AccountingAllocation = .AccountingAllocations.OfType(Of AccountingAllocation)().FirstOrDefault(Function(a) a.IsDeemedPositive)
            If tender IsNot Nothing AndAlso change > 0 Then
                tender.CashTendered = If(tender.CashTendered <> 0, tender.CashTendered, tender.Amount)
                tender.Balance = change
                tender.Amount = tender.CashTendered - change
            End If
            .AccountingAllocations.Insert(0, sales)
        End With
        Try
            voucher.Save()
        Catch ex As ApplicationException
            voucher.AccountingAllocations.RemoveAt(0)
            ShowErrorMsgBox(frmVoucher.ErrorText(ex.Message))
            Exit Sub
        End Try
        If Not IsInEditMode Then
            Using numbering As New Global.BELMEVEL.NumberingVoucher()
                numbering.ReNumberVoucherWhenVoucherInsert(voucher.ID)
            End Using
        End If
        OnMasterSave(New BELMEVEL.MasterSaveEventArgs With {.VouchersID = voucher.ID, .Success = True})
        LoadVoucher(0)
    End Sub

    Private Sub PrintAfterSave(ByVal sGUID As String)

    End Sub

    Private Function IsDebitCreditAmountBalanced() As Boolean


    End Function

    Private Sub SetGridAsPerEntry()

    End Sub

    Private Sub SetDefaultValuesForVoucher()

    End Sub

    Private Sub SetItemRows(ByVal rowIndex As Integer, ByVal ID As Integer)

    End Sub

    ''' <summary>Sub-total of the items, tax (none kept), total, what was tendered and the balance still due.</summary>
    Private Sub ShowTotal()
        Dim subTotal As Decimal = mItems.Values.Sum(Function(IA) IA.Amount)
        lblSubTotal.Text = ShowMoney(subTotal)
        lblTax.Text = ShowMoney(0)
        lblTotal.Text = ShowMoney(subTotal)
        lblBalance.Text = ShowMoney(subTotal - GetTotalAmountReceived())
    End Sub

    Private Function ShowTotalOnGrid() As Decimal

    End Function

    Private Sub StyleSaveMoney(ByVal nRow As Integer, ByVal Amt As Decimal)

    End Sub

    Private Sub StyleStockItem(ByVal nRow As Integer, ByVal ShowTotalRow As Boolean, Optional ByVal IA As InventoryAllocation = Nothing)

    End Sub

    Private Sub StyleTaxLedgers(ByVal nRow As Integer, Optional ByVal AA As AccountingAllocation = Nothing)

    End Sub

    Private Sub StyleTotalRow(ByVal nRow As Integer)

    End Sub

    ' Update both grid with new datatable
    Private Sub UpdateGridWithNewDataTables()

    End Sub


    ' Calculate subtotal
    Private Sub FillSubtotal()
        Dim strVal As String
        Dim ItemIDList As String
        Dim AAL As AccountingAllocations
        Dim AA As AccountingAllocation
        Dim allIARows = grd.GetRows(1)

        If Not allIARows Is Nothing Then
            For Each IARow In allIARows
            Next
        End If

    End Sub


    Private Sub FillTaxAmount()

    End Sub
    ' Calculate total
    Private Sub FillTotal()

    End Sub
    'calculate balance amount 
    Private Sub FillBalance()

    End Sub
    ' Validate Gidl when cell is leaved
    ''' <summary>
    ''' Takes a cell of an item row: an item of that name (a new line, with a free row below),
    ''' its quantities, rate and discount; the amount is quantity x rate less the discount. False
    ''' (and a note) for an unknown item or a value that is no number.
    ''' </summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        sValue = sValue.Trim
        Dim IA As InventoryAllocation = GetInventoryObject(dRow)
        If dCol = eCol.ItemName Then
            If sValue = String.Empty Then
                mItems.Remove(dRow)
                ShowTotal()
                Return True
            End If
            Dim found As DataRow() = dtItemName.Select("StockItemName = '" & sValue.Replace("'", "''") & "'")
            If found.Length = 0 Then
                grd.Notify(Text, "No stock item of that name.", dRow, dCol)
                Return False
            End If
            If IA Is Nothing Then
                IA = New InventoryAllocation With {.IsDeemedPositive = False}
                mItems(dRow) = IA
                If dRow = grd.RowCount Then grd.RowCount += 1
            End If
            IA.StockItemID = CInt(found(0)("StockItemID"))
            IA.StockItemName = CStr(found(0)("StockItemName"))
            IA.StockItem = New StockItemInfo With {.ID = IA.StockItemID, .Name = IA.StockItemName}
            Return True
        End If
        If IA Is Nothing Then Return sValue = String.Empty
        If dCol = eCol.Per Then Return True
        If sValue <> String.Empty AndAlso Not IsNumeric(sValue) Then
            grd.Notify(Text, "Enter a number.", dRow, dCol)
            Return False
        End If
        grd.SetText(dRow, dCol, sValue)
        If dCol = eCol.ActualQty AndAlso grd.GetText(dRow, eCol.BilledQty) = String.Empty Then grd.SetText(dRow, eCol.BilledQty, sValue)
        IA.ActualQuantity = grd.GetDecimal(dRow, eCol.ActualQty)
        IA.BilledQuantity = grd.GetDecimal(dRow, eCol.BilledQty)
        IA.Quantity = IA.BilledQuantity
        IA.Rate = grd.GetDecimal(dRow, eCol.Rate)
        IA.Discount = grd.GetDecimal(dRow, eCol.Discount)
        IA.Amount = Decimal.Round(IA.BilledQuantity * IA.Rate * (1 - IA.Discount / 100), DRADEREL.Globals.CurrencyRoundOffNumber)
        grd.SetText(dRow, eCol.Amount, IA.Amount.ToString("0.00"))
        If dCol = eCol.ActualQty AndAlso Not DisplaySerialNoForm(IA) Then Return False
        ShowTotal()
        Return True
    End Function
    Private Function ValidateGrid1(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean


    End Function

    Private Sub SearchAndFillItemForReturn(ByVal cRow As Integer, ByVal ItemID As Integer)

    End Sub

    Private Function ValidateItemNameColumn(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function
    Private Function OpenChildForms(ByVal IA As InventoryAllocation, ByVal iRow As Integer, ByRef dCol As Integer, Optional ByVal ShouldOpen As Boolean = False) As Boolean


    End Function

    ''' <summary>The serial numbers of an item kept by serial number (frmSerialNo.Display); False when the window was left.</summary>
    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
        Return frmSerialNo.Display(IA, voucher, Nothing, VoucherDate)
    End Function


#End Region

#Region " Form Event "

    ''' <summary>
    ''' Up and Down move the focused grid's current row. SuppressKeyPress stops the grid from
    ''' also handling the key.
    ''' </summary>
    Private Sub frmPOS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                If grd.Focused Then
                    grd.Row -= 1
                    e.SuppressKeyPress = True
                ElseIf grd1.Focused Then
                    grd1.Row -= 1
                    e.SuppressKeyPress = True
                End If
            Case Keys.Down
                If grd.Focused Then
                    grd.Row += 1
                    e.SuppressKeyPress = True
                ElseIf grd1.Focused Then
                    grd1.Row += 1
                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub

    Private Sub frmPOS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set before the grids are created, so handlers can tell load-time changes from user
        ' edits.
        isLoading = True
        ' Prev/Next step through the POS bills only, not the sales invoices of the same voucher type.
        PrevNextEntityType = GetType(DRADEREL.POSInvoice).Name

        ' Initialize grid
        grd = GridExtensions.GridFactory.GetInstance(Me, "POSCash")
        grd1 = GridExtensions.GridFactory.GetInstance(Me, "POSCashLedger")

        SetBaseCurrencyShortFormEx(lbl_Base_Val)
        SetBaseCurrencyShortFormEx(lbl_Base_val_count)
        LedgerDetail.Visible = True

        ' Only ACTION_ALLOW on PERSONALSETTINGSGRIDPOS enables deleting rows for returns.
        Select Case UserPermissions.PERSONALSETTINGSGRIDPOS
            ' ACTION_ALLOW
            Case eUserAccessMode.ACTION_ALLOW
                AllowSalesReturn = True
            Case Else
                AllowSalesReturn = False
        End Select

        'initialization
        bIsDiscount = True
        cbo_Ledger.Enabled = False

        ' The item grid fills the screen above the tax ledger grid.
        grd.Dock = DockStyle.Fill
        grd1.Dock = DockStyle.Bottom
        grd1.Height = 80
        pnl_grdContainer.Controls.Add(grd1)
        pnl_grdContainer.Controls.Add(grd)
        TableLayoutPanel1.Dock = DockStyle.Top
        TableLayoutPanel1.Height = 200
        grd.BringToFront()
        ' A new POS window lists the items and ledgers as they are now (the cache outlives the window).
        For Each key As CacheKeys In New CacheKeys() {CacheKeys.GetStockItemClosing, CacheKeys.FillLedger}
            BELMEVEL.Cache.CacheManager.Instance.RemoveByKey(key.ToString)
        Next
        BeforeLoad(Today)
        cbo_Godown.DisplayMember = "Name"
        cbo_Godown.ValueMember = "ID"
        cbo_Godown.DataSource = New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblGodown ORDER BY Name")
        lblVchName.Text = Text
        GridLoad1()
        LoadVoucher(VouchersID)
        isLoading = False

    End Sub

    Private Sub txtInvoiceNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' Tax is recalculated both on selection change and on leaving the combo.
    ''' </summary>
    Private Sub cbo_VatTaxClass_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillTaxAmount()
    End Sub

    Private Sub cbo_VatTaxClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillTaxAmount()
    End Sub

    Private Sub cbo_VoucherClass_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' VoucherClassID must be set before the grid is refilled for that class.
        voucher.VoucherClassID = CInt(cbo_VoucherClass.SelectedValue)
        FillGridAsPerVoucherClassDefined()
    End Sub

    Private Sub cbo_VoucherClass_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cbo_Ledger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub cbo_Godown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo_Godown.KeyDown

    End Sub

    ''' <summary>
    ''' Each successful date validation also calls DisplayNewVoucherNumber, so a new bill's number
    ''' follows its date.
    ''' </summary>
    Private Sub dtp_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_VoucherDate.Validated
        Dim allLedgerRows = grd1.GetRows(1)
        If Not allLedgerRows Is Nothing Then
            For Each LedgerRow In allLedgerRows
                FillLedgerDetails(LedgerRow.MGRID)
            Next
        End If
        FillGridAsPerVoucherClassDefined()
        ShowTotal()
        DisplayNewVoucherNumber()
    End Sub

    Private Sub dtp_VoucherDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtp_VoucherDate.Validating
        ' Dropping the cached party list makes it load again for the new date.
        internalMemoryCache.RemoveByKey(CacheKeys.FillPartyList.ToString)
        ' When no "Not Specified" ledger exists under Duties_Taxes, the NTS and STS ledgers
        ' are created. They are billwise when the VAT ledger type is non-zero, normal
        ' otherwise.
        If Not LineName_Local("Not Specified", LedgerGroupType.Duties_Taxes) Then
            CreateLedger_Local(VoucherMaster("NTS"), IIf(LedgerType("VAT") <> 0, clsVchTypes.LedType_Billwise, clsVchTypes.LedType_Normal))
            CreateLedger_Local(VoucherMaster("STS"), IIf(LedgerType("VAT") <> 0, clsVchTypes.LedType_Billwise, clsVchTypes.LedType_Normal))
        End If

        ' Update all vouchers tax detail with latest rate and account side
        Dim allTaxLedgerRows = grd1.GetRows(1)
        If Not allTaxLedgerRows Is Nothing Then
            For Each TaxLedgerRow In allTaxLedgerRows
                FillTaxLedgerDetails(TaxLedgerRow.MGRID)

                Dim AA As AccountingAllocation = GetTaxLedgerObject(TaxLedgerRow.MGRID)
            Next
        End If

    End Sub

#End Region

#Region " Grid Event "

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
        'Attach delete functionality to grd
        If keyCode = Keys.D Then
        End If
    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If sender.Name = "grd_" Then
            If Not e.KeyCode = Keys.Tab Then
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' The item grid passes 4 for both the start column and the free-width column. The tax grid
    ''' passes 3.
    ''' </summary>
    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.Resize
        ResizeGridsForView(4, grd, 4)
    End Sub


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        Cancel = Not ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub

    Private Sub grd1_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub

    Private Function GetAmountofBankLedgers() As Decimal

    End Function
    Private Sub grd1_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    ''' <summary>
    ''' The payment options dialog for the bill's total; what it takes replaces the bill's tender
    ''' lines. True when the user accepted it.
    ''' </summary>
    Private Function DisplayPaymentOptionsForm() As Object
        Using dlg As New frmPOSPaymentOptions()
            dlg.Parameters = New ParamPOSPayment With {.TotalAmount = mItems.Values.Sum(Function(IA) IA.Amount), .Invoice = voucher}
            dlg.Parameters.oDRADERELDataContract.Date = VoucherDate
            dlg.SetData()
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return False
            For Each AA As AccountingAllocation In voucher.AccountingAllocations.OfType(Of AccountingAllocation)().Where(Function(a) a.IsDeemedPositive).ToList()
                voucher.AccountingAllocations.Remove(AA)
            Next
            For Each AA As AccountingAllocation In dlg.Parameters.oDRADERELDataContract.AccountingAllocation
                voucher.AccountingAllocations.Add(AA)
            Next
        End Using
        Return True
    End Function
    Private Sub FillTotalAmountInlblTender()
        ' Math.Abs makes the tendered figure display as non-negative.
        lblTendered.Text = ShowMoney(Math.Abs(GetTotalAmountReceived()))
    End Sub
    ''' <summary>
    ''' Calculate subtotal to make description row
    ''' Make row as description row
    ''' </summary>
    ''' <param name="iRow">               Current Row </param>
    ''' <param name="IA">                 Item row data </param>
    ''' <param name="dActualQty">         Actual Qty</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DisplaySubstitueItemLists(ByVal iRow As Integer, ByVal IA As InventoryAllocation, ByVal dActualQty As Decimal) As Boolean


    End Function
    Private Sub grd1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub grd1_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        ResizeGridsForView(3, grd1, 3)
    End Sub

    Private Sub grd1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub


#End Region

#Region " Process Shortcut key "

    ' Process key input for form
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

    End Function

#End Region


    Private Sub lbl_Date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Date.Click

    End Sub
    Private Sub FillBillingAddress(ByVal AA As AccountingAllocation)
        ' Only the ledger name is shown; the billing address label is not set here.
        lblCustomerName.Text = AA.LedgerName

    End Sub
    Private Sub FillShippingAddress(ByVal AA As AccountingAllocation)

    End Sub

    Private Sub ComboBox1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox1.Validating

    End Sub

    Private Sub ButtonTender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTender.Click
        grd.SaveGrid()
        If CBool(DisplayPaymentOptionsForm()) Then FillPaymentDetails()
        FillTotalAmountInlblTender()
    End Sub


    Private Sub ButtonShippingAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShippingAddress.Click

    End Sub

    Private Sub ButtonReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReturn.Click

    End Sub
    Private Sub HoldObject()

    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint
    End Sub
End Class
