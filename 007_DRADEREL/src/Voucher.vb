' Models accounting vouchers as one flat class, GeneralVoucher, derived from Voucher, with a
' subclass for each voucher kind. GeneralVoucher builds its accounting allocation collection on
' first use and caches it. Validation, the derived totals and Save all read that one cached
' collection. Save writes a computed total into Amount before handing over to the base save, and
' IsValid applies GeneralVoucher's own balance rules. Most subclasses add nothing but properties
' that satisfy their interfaces by forwarding to the same-named base voucher members, so the
' stored values live on the base.
Imports System.Xml
Imports System.Xml.XPath

Imports BELMEVEL
Imports System
Imports Common.Utilities
Imports Common.XMLParsing
Imports Common
Imports Extension
'Definition of the Expense/General voucher in BELMEVEL. It flattens the entire hierarchy of the accounting vouchers.
<Serializable()> Public Class GeneralVoucher
    Inherits Voucher
    Implements IGeneralVoucher
    ''' <summary>
    ''' Cache behind LIST_ACCOUNTINGALLOCATIONS. It stays Nothing until the first read, and no code
    ''' here resets it, so later reads, including those after LoadXML, return the same collection
    ''' object.
    ''' </summary>
    Private mAccountingAllocations As IAccountingAllocations = Nothing
    Private TagNameList As String() = {"TAGNAME1", "TAGNAME2", "TAGNAME3", "TAGNAME4", "TAGNAME5", "TAGNAME6"}
    #Region "IVoucherDef Member"
    ''' <summary>
    ''' Lazily built: GetAccountingAllocations runs only while the cache is Nothing. If it returns
    ''' Nothing, this property returns Nothing and the build is tried again on the next read.
    ''' AccountingAllocations, InternalIsValid and GetTotalAmount all read through here, so they
    ''' share one collection.
    ''' </summary>
    Public ReadOnly Property LIST_ACCOUNTINGALLOCATIONS() As IAccountingAllocations Implements IGeneralVoucher.LIST_ACCOUNTINGALLOCATIONS
        Get
            If mAccountingAllocations Is Nothing Then mAccountingAllocations = GetAccountingAllocations()
            Return mAccountingAllocations
        End Get
    End Property
    ''' <summary>The voucher's accounting allocations as AccountingAllocation objects (a list taken from LIST_ACCOUNTINGALLOCATIONS; the allocations themselves are shared).</summary>
    Public ReadOnly Property AccountingAllocations() As List(Of AccountingAllocation)
        Get
            ' OfType silently drops entries that are not AccountingAllocation, so this list can be
            ' shorter than LIST_ACCOUNTINGALLOCATIONS. A new list is built on every read, so
            ' adding to or removing from the result does not change the voucher.
            Return LIST_ACCOUNTINGALLOCATIONS.OfType(Of AccountingAllocation)().ToList()
        End Get
    End Property
    ''' <summary>Guess: the voucher's amount, the total of the allocations after the first (party) one.</summary>
    Public ReadOnly Property TotalAmount() As Decimal
        Get
            ' Relies on list order, since the first allocation is skipped whatever it is. For
            ' amounts 100, 60 and 40 the result is 100. With one allocation or none, Sum over an
            ' empty sequence gives 0.
            Return AccountingAllocations.Skip(1).Sum(Function(a) a.Amount)
        End Get
    End Property
    ''' <summary>Cheque/instrument number and date of the voucher; DBNull when not given.</summary>
    Public Property InstrumentNo As Object
    Public Property InstrumentDate As Object
    Public Property AutoCostLevel As String Implements IGeneralVoucher.AutoCostLevel
    Public Property ClassName As String Implements IGeneralVoucher.ClassName
    Public Property PartyLedgerName As String Implements IGeneralVoucher.PartyLedgerName
    ''' <summary>
    ''' Auto property with no initialiser, so it is Nothing until a caller assigns it.
    ''' </summary>
    Public Property ExportDetails As IGeneralVoucherExportDetails Implements IGeneralVoucher.ExportDetails
    ''' <summary>
    ''' Puts a newline in front of whatever the base returns. For example, a base result of
    ''' "&lt;X/&gt;" becomes a line break followed by "&lt;X/&gt;". Text built by the base is
    ''' otherwise unchanged.
    ''' </summary>
    Protected Overrides Function GetUDFAndOtherTags() As String
        Dim mainstr As String = Environment.NewLine
        mainstr += MyBase.GetUDFAndOtherTags()
        Return mainstr
    End Function
    ''' <summary>
    ''' Parsing is left wholly to the base. The allocation cache is not cleared here, so a
    ''' collection built before this call keeps being returned afterwards.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        Return MyBase.LoadXML(nav, nsmgr)
    End Function
    ''' <summary>
    ''' Replaces the base check rather than extending it, because MyBase.IsValid is never called.
    ''' The result is exactly InternalIsValid's.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()
    End Function
    ''' <summary>
    ''' The voucher's amount is its debit total.
    ''' </summary>
    Public Overrides Sub Save()
        ' Amount must be assigned before MyBase.Save so that the base save sees the recomputed
        ' total; swapping the two lines would save the previous Amount. The value is
        ' TotalAmount(True) over all allocations, not the TotalAmount property, which skips the
        ' first one.
        Amount = GetTotalAmount()
        MyBase.Save()
    End Sub
    Public Sub Dispose()
    End Sub
    ''' <summary>
    ''' An entry needs two ledgers at least, each line an amount, and its debits must equal its credits; the error
    ''' (ErrorCases name) goes to ErrorMessages.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Dim allok As Boolean = False
        ErrorMessages = New ArrayList
        ' Counts the raw collection, so entries that AccountingAllocations would filter out still
        ' count toward the two-entry minimum. A single allocation fails here even if its amount is
        ' also zero.
        If LIST_ACCOUNTINGALLOCATIONS.Count < 2 Then
            ErrorMessages.Add(ErrorCases.AtleastTwoLedgersShouldExistInAnEntry.ToString())
        ElseIf AccountingAllocations.Any(Function(a) a.Amount = 0) Then
            ErrorMessages.Add(ErrorCases.InvalidTransaction.ToString())
        ElseIf LIST_ACCOUNTINGALLOCATIONS.TotalAmount(True) <> LIST_ACCOUNTINGALLOCATIONS.TotalAmount(False) Then
            ErrorMessages.Add(ErrorCases.VoucherTotalsDoNotMatch.ToString())
        Else
            allok = True
        End If
        Return allok
    End Function
    Private Function ValidateExciseManufacturingRules() As Boolean
        Return False
    End Function
    Private Sub FillAdditionalData()
    End Sub
    Private Sub StoreCurrencyValues()
    End Sub
    ''' <summary>
    ''' Uses the same TotalAmount(True) figure that validation compares with TotalAmount(False), so
    ''' for a voucher that passed IsValid both sides give this value.
    ''' </summary>
    Private Function GetTotalAmount() As Decimal
        Return LIST_ACCOUNTINGALLOCATIONS.TotalAmount(True)
    End Function
    Private Function IsForexVoucher() As Boolean
        Return False
    End Function
#End Region


    ''' <summary>The tracking number (delivery note / receipt note) the voucher's goods move under.</summary>
    Public Property TrackingNumber As String

    ''' <summary>The voucher's item lines (one per inventory allocation); RefNumber is left empty.</summary>
    Public ReadOnly Property Items() As List(Of Item)
        Get
            ' Built fresh on each read from aInventoryAllocations; a Nothing collection yields an
            ' empty list. Only the stock item ID and name are copied into each Item, and changes
            ' to the returned list or its Items do not reach the allocations.
            Dim list As New List(Of Item)
            If aInventoryAllocations IsNot Nothing Then
                For Each a As IInventoryAllocation In aInventoryAllocations
                    list.Add(New Item With {.StockItemID = a.StockItemID, .StockItemName = a.StockItemName})
                Next
            End If
            Return list
        End Get
    End Property
End Class

''' <summary>
''' Adds only SetOffClaimable, which maps the IJournal member onto the base voucher's value, so
''' reading through IJournal or through the base gives the same result.
''' </summary>
<Serializable()> Public Class Journal
    Inherits GeneralVoucher
    Implements IJournal
    #Region "IJournal Member"
    Public Property SetOffClaimable() As eSetOffClaimable Implements IJournal.SetOffClaimable
        Get
            Return MyBase.SetOffClaimable
        End Get
        Set(ByVal Value As eSetOffClaimable)
            MyBase.SetOffClaimable = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Its four interface members (ExciseRules, ExMfg_DutyAdjustmentType, ChequeDate, NameOnReceipt)
''' all store their values in the base voucher's same-named members.
''' </summary>
<Serializable()> Public Class Receipt
    Inherits GeneralVoucher
    Implements IReceipt
    #Region "IReceipt Member"
    Public Property ExciseRules() As IReceiptExciseRules Implements IReceipt.ExciseRules
        Get
            Return MyBase.ExciseRules
        End Get
        Set(ByVal Value As IReceiptExciseRules)
            MyBase.ExciseRules = Value
        End Set
    End Property
    Public Property ExMfg_DutyAdjustmentType() As eExciseDutyAdjustmentType Implements IReceipt.ExMfg_DutyAdjustmentType
        Get
            Return MyBase.ExMfg_DutyAdjustmentType
        End Get
        Set(ByVal Value As eExciseDutyAdjustmentType)
            MyBase.ExMfg_DutyAdjustmentType = Value
        End Set
    End Property
    Public Property ChequeDate() As Date Implements IReceipt.ChequeDate
        Get
            Return MyBase.ChequeDate
        End Get
        Set(ByVal Value As Date)
            MyBase.ChequeDate = Value
        End Set
    End Property
    Public Property NameOnReceipt() As String Implements IReceipt.NameOnReceipt
        Get
            Return MyBase.NameOnReceipt
        End Get
        Set(ByVal Value As String)
            MyBase.NameOnReceipt = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Sales, debit note, credit note and purchase vouchers expose the same six CST form issue and
''' receipt fields, each class through its own interface; all of them keep the voucher's values.
''' </summary>
<Serializable()> Public Class SalesVoucher
    Inherits GeneralVoucher
    Implements ISalesVoucher
    #Region "ISalesVoucher Member"
    Public Property CSTFormIssueDate() As Date Implements ISalesVoucher.CSTFormIssueDate
        Get
            Return MyBase.CSTFormIssueDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormIssueDate = Value
        End Set
    End Property
    Public Property CSTFormIssueNumber() As String Implements ISalesVoucher.CSTFormIssueNumber
        Get
            Return MyBase.CSTFormIssueNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueNumber = Value
        End Set
    End Property
    Public Property CSTFormIssueType() As String Implements ISalesVoucher.CSTFormIssueType
        Get
            Return MyBase.CSTFormIssueType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueType = Value
        End Set
    End Property
    Public Property CSTFormRecvDate() As Date Implements ISalesVoucher.CSTFormRecvDate
        Get
            Return MyBase.CSTFormRecvDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormRecvDate = Value
        End Set
    End Property
    Public Property CSTFormRecvNumber() As String Implements ISalesVoucher.CSTFormRecvNumber
        Get
            Return MyBase.CSTFormRecvNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvNumber = Value
        End Set
    End Property
    Public Property CSTFormRecvType() As String Implements ISalesVoucher.CSTFormRecvType
        Get
            Return MyBase.CSTFormRecvType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvType = Value
        End Set
    End Property
    ''' <summary>
    ''' Shadows hides the base Reference instead of overriding it. A caller holding a Voucher or
    ''' GeneralVoucher variable reaches the base member directly, but both paths read and write the
    ''' same value because this one forwards.
    ''' </summary>
    Public Shadows Property Reference() As String Implements ISalesVoucher.Reference
        Get
            Return MyBase.Reference
        End Get
        Set(ByVal Value As String)
            MyBase.Reference = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Holds the same forwarded CST form and Reference members as SalesVoucher, plus SetOffClaimable,
''' which is also kept on the base.
''' </summary>
<Serializable()> Public Class DebitNote
    Inherits GeneralVoucher
    Implements IDebitNote
    #Region "IDebitNote Member"
    Public Property CSTFormIssueDate() As Date Implements IDebitNote.CSTFormIssueDate
        Get
            Return MyBase.CSTFormIssueDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormIssueDate = Value
        End Set
    End Property
    Public Property CSTFormIssueNumber() As String Implements IDebitNote.CSTFormIssueNumber
        Get
            Return MyBase.CSTFormIssueNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueNumber = Value
        End Set
    End Property
    Public Property CSTFormIssueType() As String Implements IDebitNote.CSTFormIssueType
        Get
            Return MyBase.CSTFormIssueType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueType = Value
        End Set
    End Property
    Public Property CSTFormRecvDate() As Date Implements IDebitNote.CSTFormRecvDate
        Get
            Return MyBase.CSTFormRecvDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormRecvDate = Value
        End Set
    End Property
    Public Property CSTFormRecvNumber() As String Implements IDebitNote.CSTFormRecvNumber
        Get
            Return MyBase.CSTFormRecvNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvNumber = Value
        End Set
    End Property
    Public Property CSTFormRecvType() As String Implements IDebitNote.CSTFormRecvType
        Get
            Return MyBase.CSTFormRecvType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvType = Value
        End Set
    End Property
    ''' <summary>
    ''' Hides the base Reference as SalesVoucher does, forwarding to it so that both views stay
    ''' equal.
    ''' </summary>
    Public Shadows Property Reference() As String Implements IDebitNote.Reference
        Get
            Return MyBase.Reference
        End Get
        Set(ByVal Value As String)
            MyBase.Reference = Value
        End Set
    End Property
    Public Property SetOffClaimable() As BELMEVEL.eSetOffClaimable Implements IDebitNote.SetOffClaimable
        Get
            Return MyBase.SetOffClaimable
        End Get
        Set(ByVal Value As BELMEVEL.eSetOffClaimable)
            MyBase.SetOffClaimable = Value
        End Set
    End Property
    #End Region
End Class
''' <summary>
''' Matches DebitNote member for member, including SetOffClaimable, against ICreditNote instead.
''' </summary>
<Serializable()> Public Class CreditNote
    Inherits GeneralVoucher
    Implements ICreditNote
    #Region "ICreditNote Member"
    Public Property CSTFormIssueDate() As Date Implements ICreditNote.CSTFormIssueDate
        Get
            Return MyBase.CSTFormIssueDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormIssueDate = Value
        End Set
    End Property
    Public Property CSTFormIssueNumber() As String Implements ICreditNote.CSTFormIssueNumber
        Get
            Return MyBase.CSTFormIssueNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueNumber = Value
        End Set
    End Property
    Public Property CSTFormIssueType() As String Implements ICreditNote.CSTFormIssueType
        Get
            Return MyBase.CSTFormIssueType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueType = Value
        End Set
    End Property
    Public Property CSTFormRecvDate() As Date Implements ICreditNote.CSTFormRecvDate
        Get
            Return MyBase.CSTFormRecvDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormRecvDate = Value
        End Set
    End Property
    Public Property CSTFormRecvNumber() As String Implements ICreditNote.CSTFormRecvNumber
        Get
            Return MyBase.CSTFormRecvNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvNumber = Value
        End Set
    End Property
    Public Property CSTFormRecvType() As String Implements ICreditNote.CSTFormRecvType
        Get
            Return MyBase.CSTFormRecvType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvType = Value
        End Set
    End Property
    ''' <summary>
    ''' Same Shadows forwarding as the other Reference members, so the stored value lives on the
    ''' base.
    ''' </summary>
    Public Shadows Property Reference() As String Implements ICreditNote.Reference
        Get
            Return MyBase.Reference
        End Get
        Set(ByVal Value As String)
            MyBase.Reference = Value
        End Set
    End Property
    Public Property SetOffClaimable() As BELMEVEL.eSetOffClaimable Implements ICreditNote.SetOffClaimable
        Get
            Return MyBase.SetOffClaimable
        End Get
        Set(ByVal Value As BELMEVEL.eSetOffClaimable)
            MyBase.SetOffClaimable = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Matches SalesVoucher's seven members against IPurchaseVoucher, and has no SetOffClaimable.
''' </summary>
<Serializable()> Public Class PurchaseVoucher
    Inherits GeneralVoucher
    Implements IPurchaseVoucher
    #Region "IPurchaseVoucher Member"
    Public Property CSTFormIssueDate() As Date Implements IPurchaseVoucher.CSTFormIssueDate
        Get
            Return MyBase.CSTFormIssueDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormIssueDate = Value
        End Set
    End Property
    Public Property CSTFormIssueNumber() As String Implements IPurchaseVoucher.CSTFormIssueNumber
        Get
            Return MyBase.CSTFormIssueNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueNumber = Value
        End Set
    End Property
    Public Property CSTFormIssueType() As String Implements IPurchaseVoucher.CSTFormIssueType
        Get
            Return MyBase.CSTFormIssueType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormIssueType = Value
        End Set
    End Property
    Public Property CSTFormRecvDate() As Date Implements IPurchaseVoucher.CSTFormRecvDate
        Get
            Return MyBase.CSTFormRecvDate
        End Get
        Set(ByVal Value As Date)
            MyBase.CSTFormRecvDate = Value
        End Set
    End Property
    Public Property CSTFormRecvNumber() As String Implements IPurchaseVoucher.CSTFormRecvNumber
        Get
            Return MyBase.CSTFormRecvNumber
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvNumber = Value
        End Set
    End Property
    Public Property CSTFormRecvType() As String Implements IPurchaseVoucher.CSTFormRecvType
        Get
            Return MyBase.CSTFormRecvType
        End Get
        Set(ByVal Value As String)
            MyBase.CSTFormRecvType = Value
        End Set
    End Property
    ''' <summary>
    ''' Shadows the base Reference and forwards to it, like the other voucher kinds.
    ''' </summary>
    Public Shadows Property Reference() As String Implements IPurchaseVoucher.Reference
        Get
            Return MyBase.Reference
        End Get
        Set(ByVal Value As String)
            MyBase.Reference = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Ten forwarded members: TDS challan and bank fields, cheque and crossing text, the payment-period
''' flag, and the same excise and cheque-date members that Receipt has. Its ExciseRules is typed as
''' IPaymentExciseRules but reads and writes MyBase.ExciseRules, just as Receipt's does.
''' </summary>
<Serializable()> Public Class Payment
    Inherits GeneralVoucher
    Implements IPayment
    #Region "IPayment Member"
    ''' <summary>
    ''' Has no setter, so the UDF lists can only be reached through what the base member returns,
    ''' never replaced through IPayment.
    ''' </summary>
    Public ReadOnly Property LISTS_UDF() As IUDFLists Implements IPayment.LISTS_UDF
        Get
            Return MyBase.LISTS_UDF
        End Get
    End Property
    Public Property TDSActChallDate() As Date Implements IPayment.TDSActChallDate
        Get
            Return MyBase.TDSActChallDate
        End Get
        Set(ByVal Value As Date)
            MyBase.TDSActChallDate = Value
        End Set
    End Property
    Public Property TDSChlnType() As String Implements IPayment.TDSChlnType
        Get
            Return MyBase.TDSChlnType
        End Get
        Set(ByVal Value As String)
            MyBase.TDSChlnType = Value
        End Set
    End Property
    Public Property VCHTDSBankName() As String Implements IPayment.VCHTDSBankName
        Get
            Return MyBase.VCHTDSBankName
        End Get
        Set(ByVal Value As String)
            MyBase.VCHTDSBankName = Value
        End Set
    End Property
    Public Property VoucherChequeName() As String Implements IPayment.VoucherChequeName
        Get
            Return MyBase.VoucherChequeName
        End Get
        Set(ByVal Value As String)
            MyBase.VoucherChequeName = Value
        End Set
    End Property
    Public Property VoucherCrossComment() As String Implements IPayment.VoucherCrossComment
        Get
            Return MyBase.VoucherCrossComment
        End Get
        Set(ByVal Value As String)
            MyBase.VoucherCrossComment = Value
        End Set
    End Property
    Public Property IsPaymentPeriod() As Boolean Implements IPayment.IsPaymentPeriod
        Get
            Return MyBase.IsPaymentPeriod
        End Get
        Set(ByVal Value As Boolean)
            MyBase.IsPaymentPeriod = Value
        End Set
    End Property
    Public Property ExciseRules() As IPaymentExciseRules Implements IPayment.ExciseRules
        Get
            Return MyBase.ExciseRules
        End Get
        Set(ByVal Value As IPaymentExciseRules)
            MyBase.ExciseRules = Value
        End Set
    End Property
    Public Property ExMfg_DutyAdjustmentType() As eExciseDutyAdjustmentType Implements IPayment.ExMfg_DutyAdjustmentType
        Get
            Return MyBase.ExMfg_DutyAdjustmentType
        End Get
        Set(ByVal Value As eExciseDutyAdjustmentType)
            MyBase.ExMfg_DutyAdjustmentType = Value
        End Set
    End Property
    Public Property ChequeDate() As Date Implements IPayment.ChequeDate
        Get
            Return MyBase.ChequeDate
        End Get
        Set(ByVal Value As Date)
            MyBase.ChequeDate = Value
        End Set
    End Property
    #End Region

End Class
''' <summary>
''' Adds no members, so IMemorandum must be satisfied entirely by inherited members, and validation
''' and Save behave exactly as in GeneralVoucher.
''' </summary>
<Serializable()> Public Class Memorandum
    Inherits GeneralVoucher
    Implements IMemorandum

End Class

''' <summary>
''' Its only addition is kept on this class itself rather than forwarded to the base voucher, unlike
''' the other subclasses' properties.
''' </summary>
<Serializable()> Public Class ReversingJournal
    Inherits GeneralVoucher
    Implements IReversingJournal

    ''' <summary>
    ''' Auto property of type Date, so it holds Date's default value until assigned. Nothing here
    ''' checks it against the voucher's other dates.
    ''' </summary>
    Public Property ApplicableUpto As Date Implements IReversingJournal.ApplicableUpto

End Class
