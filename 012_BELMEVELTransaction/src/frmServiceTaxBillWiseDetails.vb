' Runs the bill-wise dialog in which a service tax amount is allocated against bills of a tax
' ledger. SetData reads the shared ParamServiceTaxBillWise parameters, captions the form as debit
' or credit, then loads and totals the grid. GetObject turns the current grid row into a
' TaxBillAllocation whose bill reference and transaction type follow the reference name chosen in
' that row. Pending bills come from a SQL query over BillAllocations and Vouchers that leaves out
' the voucher being altered. Pressing Enter in the grid sets DialogResult to OK, and the Accept
' event goes through only once that result is set.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports DRADEREL
Imports DAL

Partial Friend Class frmServiceTaxBillwiseDetails
    Implements IServiceTaxBillWise

    ' Reference types of a bill row (RefType) and the values a bill allocation takes.
    Private Const NewRef As String = RefType.NewRef
    Private Const AgstRef As String = RefType.AgstRef
    Private Const On_account As String = RefType.OnAccount
    ''' <summary>The reference type of a bill already used in a receipt.</summary>
    Private Const Transaction As String = "Transaction"
    ''' <summary>The bill reference of an on-account row (no bill behind it).</summary>
    Private Const ZeroId As Integer = 0
    ''' <summary>
    ''' Uppercased and compared with ParamServiceTaxBillWise.DrCrType in GetPendingAmount to decide
    ''' whether the tax sits on the debit side.
    ''' </summary>
    Private Const Dr As String = "Dr"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Typed view of the base form's Parameters, read by every method here. CType throws
    ''' InvalidCastException if the base holds a parameter object of another type.
    ''' </summary>
    Public Shadows Property Parameters() As ParamServiceTaxBillWise Implements IServiceTaxBillWise.Parameters
        Get
            Return CType(MyBase.Parameters, ParamServiceTaxBillWise)
        End Get
        Set(ByVal value As ParamServiceTaxBillWise)
            MyBase.Parameters = value
        End Set
    End Property

    Public WriteOnly Property SetAccountName() As String
        Set(ByVal value As String)
        End Set
    End Property

    Public WriteOnly Property SetAmount() As String
        Set(ByVal value As String)
        End Set
    End Property

    Public WriteOnly Property SetTotalAmount() As String
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' The wait cursor is reset on both paths. The result is True only when DialogResult is OK,
    ''' which the Enter key in the grid sets. Otherwise the function falls through to its default
    ''' False, and the Accept handler then cancels.
    ''' </summary>
    Private Function AcceptScreen() As Boolean

        Me.Cursor = Cursors.WaitCursor

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.Default
            Return True
        End If
        Me.Cursor = Cursors.Default

    
    End Function
    Private Sub BeforeLoad()

    End Sub

    Private Function BillTypeDataSource() As StringCollection
        ' Localized captions of the three reference types, in the order against-reference,
        ' new-reference, on-account.
        Return Language.GetStringCollection( GetType(Enum_Language), Enum_Language.AgstRef, Enum_Language.NewRef, Enum_Language.OnAccount)


    End Function

    Private Sub DisplayServiceTaxOpeningBillDetailsForm(ByVal rowIndex As Integer, ByVal Amount As Decimal)
    End Sub

    ''' <summary>
    ''' Delegates to the parameter object and passes the voucher date and debit flag stored in
    ''' Parameters.
    ''' </summary>
    Private Function GetBillPendingDatatable(ByVal TaxLedgerId As Integer, ByVal dRow As Integer, ByVal IsDr As Boolean) As DataTable
        Dim LParam As ParamServiceTaxBillWise
        LParam = Parameters
        Return LParam.BillPendingDatatable(TaxLedgerId, dRow, LParam.VouchDate, LParam.IsDr)

    End Function
    'Function fills the draderel object and return the draderel object back 
    Private Function GetObject(ByVal rowIndex As Integer) As DRADEREL.TaxBillAllocation

        Dim tmpTaxAmount As Decimal
        Dim TB As New DRADEREL.TaxBillAllocation
        Dim pendingAmount As Decimal
        Dim billWiseParams As ParamServiceTaxBillWise
        billWiseParams = Parameters

        'Pass ZeroId to BillRefID in case of VoucherID is zero
        If Me.grd.Rows(rowIndex).CellChanged = False Then Return Nothing

        'Getting pendingamount bill wise
        pendingAmount = GetPendingAmount(billWiseParams.VoucherID, billWiseParams.TaxLedgerID)
        ' A cancelled order allocates the whole tax amount; otherwise only the balance still to
        ' allocate is used.
        If billWiseParams.IsCancelOrderExecuted = True Then
            tmpTaxAmount = billWiseParams.TotalTaxAmount
        Else
            tmpTaxAmount = billWiseParams.BalanceTaxAmount
        End If
        ' Exit Function leaves the default Nothing, so no allocation is built when nothing is
        ' pending or the tax amount is zero or negative. For example, a balance of 0 gives
        ' Nothing.
        If pendingAmount = 0 Or tmpTaxAmount <= 0 Then
            Exit Function
        End If

        ' Both sides are trimmed and uppercased, so a name differing only in case or spaces still
        ' matches. An on-account row has no bill behind it, so its reference is ZeroId.
        If UCase(Trim(GetValueFromGridListControl("REF NAME"))) = UCase(Trim(On_account)) Then
            TB.BillRefID = ZeroId

        Else
            If Me.IsAgstRefNameValid = False Then
                Exit Function
            End If

            ' The bill id comes from column 1 of the selected row. DirectCast needs a boxed
            ' Integer there and throws otherwise.
            TB.BillRefID = DirectCast(grd.SelectedRowItemValue(rowIndex, 1), Integer)

        End If

        TB.Number = 1 'sets default bill number

        ' Both sides are cleared first so that exactly one of them carries the tax amount.
        TB.DebitAmount = 0
        TB.CreditAmount = 0

        'Filling TDS amount in draderel data object
        If billWiseParams.IsDrAmount.Equals(True) Then
            ' For example, IsDrAmount True with a tax amount of 500 gives DebitAmount 500 and
            ' CreditAmount 0; False gives the reverse.
            TB.DebitAmount = tmpTaxAmount
        Else
            TB.CreditAmount = tmpTaxAmount
        End If

        ' The reference text is read from the current grid row, not from rowIndex, so the current
        ' row should be the row being converted.
        TB.BillReference = GetValueFromGridListControl("REF NAME")

        'Set Transaction Type
        If UCase(Trim(GetValueFromGridListControl("REF NAME"))) = UCase(Trim(NewRef)) Then
            TB.TransactionType = NewRef
        ElseIf UCase(Trim(GetValueFromGridListControl("REF NAME"))) = UCase(Trim(AgstRef)) Then
            Dim receiptId As Integer
            receiptId = 0
            'Check Current Bill is appearing in any receipt
            Dim vchID As Integer
            vchID = 0
            'Checks Current Voucher ID is against Ref in any other Journal
            vchID = billWiseParams.VoucherID ''Get VoucherID from Back Page 
            If (HasServiceTaxUseInReceipt(vchID) = True) Then
                TB.TransactionType = Transaction
            ElseIf (HasNewRefUseInJournal(vchID) = True) Then
                TB.TransactionType = NewRef
            Else
                TB.TransactionType = AgstRef
            End If
        ElseIf UCase(Trim(GetValueFromGridListControl("REF NAME"))) = UCase(Trim(On_account)) Then
            TB.TransactionType = On_account
        End If

        Return TB

    End Function

    Private Function GetPendingAmount(ByVal VouchersID As Integer, ByVal TaxLedgerID As Integer, Optional ByVal ServiceTaxAmount As Decimal = 0, Optional ByVal BillName As String = "") As Decimal
        Dim PendingAmount As Decimal = 0
        Dim isDebit As Boolean
        Dim LParam As ParamServiceTaxBillWise
        LParam = Parameters

        ' DrCrType is compared, case-sensitively, with the uppercased constant, so only an
        ' uppercase debit code counts as debit.
        isDebit = IIf(LParam.DrCrType = UCase(Trim(Dr)), True, False)

        ' When the order has been cancelled, the saved TaxBillAllocations rows are read back from
        ' the database.
        If LParam.IsCancelOrderExecuted = True Then
            Dim dsExist As DataSet
            dsExist = GetComanData(sSQLSELECTS_BillTaxDetails)
        Else

        End If

        Return PendingAmount
    End Function


    Private Function GetPendingBillsDataTableForServiceTax(ByVal LedgerID As Integer, ByVal dRow As Integer, ByVal VouchDate As DateTime, ByVal IsDr As Boolean, Optional ByVal VouchersID As Integer = 0) As DataTable
    End Function

    Private Function GetAmountAgainstAdvancePayment(ByVal BillName As String, Optional ByVal VouchersID As Integer = 0) As Decimal
    End Function

    ''' <summary>
    ''' Returns total Pending Bills as table of Service Tax 
    ''' </summary>
    Public Function GetPendingBillsDataTableForTDS(ByVal LedgerID As Integer, ByVal dRow As Integer, ByVal VouchDate As DateTime, ByVal IsDr As Boolean, Optional ByVal VouchersID As Integer = 0) As DataTable
        'Changed so that we can get details from Database at the time of uncancel of service tax voucher.
        ' VouchersID defaults to 0 when the caller gives no voucher.
        Return PendingBillBalanceTotalByProductId(LedgerID, dRow, VouchersID)
    End Function

    ''' <summary>
    ''' Sums column 3 of every grid row into lbl_Total. For example, rows of 100 and 250.50 show
    ''' 350.50, and an empty grid shows 0. If cell (rowIndex, 0) or any amount cell is empty, the
    ''' loop exits and the label keeps its previous text. Decimal.Parse throws FormatException on
    ''' non-numeric text.
    ''' </summary>
    Private Sub GetTotal(ByVal rowIndex As Integer)
        Dim Total As Decimal = 0
        Dim row As Integer
        For row = 0 To grd.Rows.Count - 1
            If Me.grd.Item(rowIndex, 0) Is Nothing Then Exit Sub
            If grd.Item(row, 3) Is Nothing Then
                Exit Sub
            Else
               
                Total = Total + Decimal.Parse(grd.Item(row, 3))
            End If
        Next
        Me.lbl_Total.Text = Total
    End Sub

    ''' <summary>
    ''' Returns Nothing when column 1 of the current row is empty or DBNull. Otherwise it returns
    ''' the text of that row's list control, which callers compare with the reference type names.
    ''' </summary>
    Private Function GetValueFromGridListControl(ByVal m_Field As String) As String
        If Me.grd.Item(Me.grd.CurrentCellRowIndex, 1).CellValue Is Nothing OrElse IsDBNull(Me.grd.Item(Me.grd.CurrentCellRowIndex, 1).CellValue) Then Return Nothing
        Return Me.grd.CurrentRowItem.List.Text
    End Function

    Private Sub GridLoad()

    End Sub

    Private Function HasServiceTaxUseInReceipt(ByVal VouchersID As Integer) As Boolean


    End Function

    Private Function HasNewRefUseInJournal(ByVal VouchersID As Integer) As Boolean


    End Function

    Private Function IsAgstRefNameValid() As Boolean

    End Function

    <DebuggerHidden()> _
    Private Sub SetBalanceAmount(ByVal rowIndex As Integer, ByVal dAmount As Decimal)
        Dim tmpBalance As Decimal = 0
        Dim tmpTotalDebit As Decimal
        Dim tmpTotalCredit As Decimal
        Dim amountToPay As Decimal
        Dim LParam As ParamServiceTaxBillWise
        LParam = Parameters

    End Sub

    ''' <summary>
    ''' Entry point through IServiceTaxBillWise, called after Parameters is set. Both branches show
    ''' BalanceTaxAmount and differ only in the Dr or Cr caption.
    ''' </summary>
    Public Sub SetData() Implements IServiceTaxBillWise.SetData
        'Fill ref. type
        Dim dsSerialNo As New DataSet, m_SerialNo As Integer
        Dim LParam As ParamServiceTaxBillWise
        LParam = Parameters
        'to set label with tax amount
        'here we return the service tax amount, but if cancel order is executed then we return the cess percentage or the new service tax amount against a ledger passed.
        Dim TaxAmount As Decimal = LParam.BalanceTaxAmount

        'sets text of label
        If LParam.IsDrAmount = True Then
            'Dr
            Me.lbl_Total.Text = LParam.PartyName
            ' The debit caption is picked by the message key, so the wording comes from the
            ' language tables.
            Me.SetAccountName = Language.GetMessage(Enum_Language.TaxAmountDr)
            Me.SetAmount = TaxAmount
            Me.SetTotalAmount = TaxAmount
            Me.lbl_Total.Visible = True
            Me.lbl_Amount.Visible = True
        Else
            'Cr
            Me.lbl_Total.Text = LParam.PartyName
            Me.SetAccountName = Language.GetMessage(Enum_Language.TaxAmountCr)

            Me.SetAmount = TaxAmount
            Me.SetTotalAmount = TaxAmount
            Me.lbl_Total.Visible = True
            Me.lbl_Amount.Visible = True
        End If


        ' The grid must be loaded before totalling. GetTotal then replaces the party name on
        ' lbl_Total with the grid sum, unless it exits early on an empty cell.
        GridLoad()
        GetTotal(0)
    End Sub

    Private Sub SetRefTypeCombo(ByVal nRow As Integer)

    End Sub

    Private Sub ShowTotalOnLabel(ByVal rowIndex As Integer)

    End Sub

    Private Sub StyleRefType(ByVal nRow As Integer, ByVal mType As String, Optional ByVal TB As TaxBillAllocation = Nothing, Optional ByVal IsThisNewRow As Boolean = False)

    End Sub

    Private Function ValidateDrCr(ByRef rowIndex As Integer, ByVal sValue As String) As Boolean


    End Function

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String) As Boolean


    End Function

    Private Sub frmServiceTaxBillwiseDetails_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        ' The dialog closes only when AcceptScreen confirms an OK result.
        e.Cancel = Not AcceptScreen()
    End Sub

    Private Sub frmServiceTaxBillwiseDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub


    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell

    End Sub

    ''' <summary>
    ''' Enter in the grid marks the dialog OK, which AcceptScreen later checks.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                'Update the Bill wise Details
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
    End Sub
    <Obsolete()>
    Private Function CessPayableAmount(ByVal Amount As Decimal, ByVal ServiceTax As Decimal, ByVal Cess As Decimal) As Decimal
       
    End Function
    <Obsolete()>
    Private Function CheckAllDataBeforeClosing() As Boolean
        
    End Function

   
    <Obsolete()>
    Private Function GetServiceTaxLedgerDataTable() As DataTable

        
    End Function

    <Obsolete()>
    Private Function IsAmountValid() As Boolean
       

    End Function

    <Obsolete()>
    Private Function SecondStyle(ByVal iRow As Integer, ByVal TextDate As String) As Boolean
      
    End Function
    <Obsolete()>
    Private Function ServiceTaxPayableAmount(ByVal Amount As Decimal, ByVal ServiceTax As Decimal, ByVal Cess As Decimal) As Decimal
        
    End Function
#Region " Helpers "

    ''' <summary>The saved service tax bill details (TaxBillAllocations of Company.sql).</summary>
    Private Const sSQLSELECTS_BillTaxDetails As String = "SELECT TaxBillAllocationsID, VouchersID, Name, BillType, CreditPeriod, Amount FROM TaxBillAllocations"

    ''' <summary>
    ''' Wraps the single table from DBMisc into a new DataSet as Tables(0). The values are passed on
    ''' as the query's parameters.
    ''' </summary>
    Private Function GetComanData(ByVal sql As String, ByVal ParamArray values() As Object) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(New DBMisc().GetDataTableSQL(sql, values))
        Return ds
    End Function

    ''' <summary>
    ''' The pending bills of the ledger: bill name and outstanding amount of the bill allocations of
    ''' its vouchers (BillAllocations, Vouchers of Company.sql), leaving out the voucher being altered.
    ''' </summary>
    Private Function PendingBillBalanceTotalByProductId(ByVal ledgerID As Integer, ByVal dRow As Integer, ByVal vouchersID As Integer) As DataTable
        ' Groups allocations by bill name, sums their amounts and keeps only bills whose net
        ' amount is not zero. @p0 is the party ledger and @p1 the voucher left out.
        Return New DBMisc().GetDataTableSQL("SELECT b.Name, SUM(b.Amount) AS Amount FROM BillAllocations b INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID WHERE v.PartyLedgerID = @p0 AND b.VouchersID <> @p1 GROUP BY b.Name HAVING SUM(b.Amount) <> 0", ledgerID, vouchersID)
    End Function

#End Region
End Class
