' Holds one bill allocation entry as a serializable child entity: an amount against a named bill,
' with its date, credit period and type, plus TDS, service tax, currency, forex and project
' details. Most settable properties follow one pattern. The setter returns early when the new
' value equals the stored one; otherwise it stores the value and passes the backing field's name
' to SetLoadedProperty from BaseChildEntity, so only actual changes are recorded. CurrencyID and
' IsCommissionPayment are assigned directly and are not recorded that way. Several properties have
' no Implements clause, so they are reachable only through the BillAllocation type, not through
' IBillAllocation.
Imports System.Xml.XPath
Imports BELMEVEL

''' <summary>
''' Serializable means the objects referenced by the ledger and collection fields are serialized
''' along with this entry, so whatever is assigned to them has to be serializable as well.
''' </summary>
<Serializable()> _
Public Class BillAllocation : Inherits BaseChildEntity : Implements IBillAllocation

#Region "Variables"

    Private mList_CommissionSalesVouchersAllocations As ICommissionSalesVouchersAllocations
    Private mIsCommissionPayment As Boolean
    ''' <summary>
    ''' The one-argument constructor replaces this default; the parameterless constructor keeps it.
    ''' </summary>
    Private sTagName As String = "BILLALLOCATION.LIST"
    Private mLIST_INTERESTCOLLECTIONS As IInterestCollections

    ''' <summary>
    ''' The setters pass these field names, not the property names, as strings to SetLoadedProperty,
    ''' so renaming a field means updating the matching string too.
    ''' </summary>
    Private mAmount As Decimal
    Private mBillCreditPeriod As String
    Private mBillDate As DateTime
    Private mBillType As eBillType
    Private mName As String
    Private mServiceTaxLedger As String
    Private mTBillPName As String
    Private mTBillPNameID As Integer
    Private mTDSBillAmount As Decimal
    Private mVCHSurchargeAmount As Decimal
    Private mVCHTDSAmount As Decimal
    Private mAmountString As String

    'This is added for mobile
    Private mServiceTaxLedgerID As Integer

    'For Multi Currency
    Private mIsForexRate As Boolean
    Private mCurrencyID As Integer

    ''' <summary>
    ''' These TDS values are stored independently; nothing ties TDSDeducteeSpecialRate to
    ''' TDSDeducteeIsSpecialRate, so a rate can be held while the flag is False.
    ''' </summary>
    Private mTDSLedgerNC As String
    Private mTDSDeducteeIsSpecialRate As Boolean
    Private mTDSDeducteeSectionNumber As String
    Private mTDSDeducteeSpecialRate As Decimal
    Private mTDSLedgerNCID As Integer


#Region "Updated and Added"

    ''' <summary>
    ''' These ledger objects sit alongside the name strings ServiceTaxLedger and TDSLedgerNC and
    ''' their ID fields, and every setter touches only its own field, so setting an account does not
    ''' update the matching name or ID.
    ''' </summary>
    Private mServiceTaxLedgerAccount As ILedger
    Private mTDSLedgerAccount As ILedger

#End Region

    'Related to country changes
    Private mForexAmount As Decimal
    ''' <summary>
    ''' Stored apart from Amount; no member here computes Amount from ForexAmount and
    ''' ConversionRate, so callers must keep the three consistent.
    ''' </summary>
    Private mConversionRate As Decimal

    Private mProjectID As Integer

#End Region

#Region "Constructor"

    'This is added to allow usage without loading from XML
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Any tagName passed here, including Nothing, replaces the default.
    ''' </summary>
    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The getter returns the field as stored and creates nothing on first read, so callers get
    ''' Nothing while it is unset and should check before iterating.
    ''' </summary>
    Public ReadOnly Property List_CommissionSalesVouchersAllocations As ICommissionSalesVouchersAllocations _
                    Implements IBillAllocation.List_CommissionSalesVouchersAllocations
        Get
            Return mList_CommissionSalesVouchersAllocations
        End Get
     End Property



    ''' <summary>
    ''' Assigned with no equality check and no SetLoadedProperty call, so changes to it are not
    ''' recorded the way Amount's are.
    ''' </summary>
    Public Property CurrencyID As Integer Implements IBillAllocation.CurrencyID
        Get
            Return mCurrencyID
        End Get
        Set(ByVal value As Integer)
            mCurrencyID = value
        End Set
    End Property

    Private Property AmountString As String
        Get
            Return mAmountString
        End Get
        Set(value As String)
            mAmountString = value
        End Set
    End Property

    Public Property Amount As Decimal Implements IBillAllocation.Amount
        Get
            Return mAmount
        End Get
        Set(value As Decimal)
            ' Decimal equality compares value, not scale: with 1.0 stored, assigning 1.00 exits
            ' here, keeps 1.0 and records nothing.
            If mAmount = value Then Exit Property
            mAmount = value
            ' Reached only when the value actually differs, so repeated assignments of the same
            ' amount record a single change.
            SetLoadedProperty("mAmount")
        End Set
    End Property

    Public Property BillCreditPeriod As String Implements IBillAllocation.BillCreditPeriod
        Get
            Return mBillCreditPeriod
        End Get
        Set(value As String)
            ' VB string = treats Nothing and an empty string as equal, so assigning an empty
            ' period over an unset one exits without recording a change.
            If mBillCreditPeriod = value Then Exit Property
            mBillCreditPeriod = value
            SetLoadedProperty("mBillCreditPeriod")
        End Set
    End Property

    Public Property BillDate As DateTime Implements IBillAllocation.BillDate
        Get
            Return mBillDate
        End Get
        Set(value As DateTime)
            ' DateTime equality compares ticks only, so a value that differs just in Kind, Local
            ' versus Utc with the same ticks, counts as unchanged and the stored Kind stays.
            If mBillDate = value Then Exit Property
            mBillDate = value
            SetLoadedProperty("mBillDate")
        End Set
    End Property

    Public Property BillType As eBillType Implements IBillAllocation.BillType
        Get
            Return mBillType
        End Get
        Set(value As eBillType)
            If mBillType = value Then Exit Property
            mBillType = value
            SetLoadedProperty("mBillType")
        End Set
    End Property

    Public ReadOnly Property List_InterestCollections As IInterestCollections Implements IBillAllocation.List_InterestCollections
        Get
            Return mLIST_INTERESTCOLLECTIONS
        End Get
    End Property

    Public Property Name As String Implements IBillAllocation.Name
        Get
            Return mName
        End Get
        Set(value As String)
            If mName = value Then Exit Property
            mName = value
            SetLoadedProperty("mName")
        End Set
    End Property

    Public Property ServiceTaxLedger As String Implements IBillAllocation.ServiceTaxLedger
        Get
            Return mServiceTaxLedger
        End Get
        Set(value As String)
            If mServiceTaxLedger = value Then Exit Property
            mServiceTaxLedger = value
            SetLoadedProperty("mServiceTaxLedger")
        End Set
    End Property

    Public Property TBillPName As String Implements IBillAllocation.TBillPName
        Get
            Return mTBillPName
        End Get
        Set(value As String)
            If mTBillPName = value Then Exit Property
            mTBillPName = value
            SetLoadedProperty("mTBillPName")
        End Set
    End Property

    ''' <summary>
    ''' With no Implements clause, code holding only IBillAllocation cannot read or set this
    ''' property; the name recorded on change is the field name mTBillPNameID.
    ''' </summary>
    Public Property TBILLPNAMEID As Integer
        Get
            Return mTBillPNameID
        End Get
        Set(value As Integer)
            If mTBillPNameID = value Then Exit Property
            mTBillPNameID = value
            SetLoadedProperty("mTBillPNameID")
        End Set
    End Property

    Public Property TDSBillAmount As Decimal Implements IBillAllocation.TDSBillAmount
        Get
            Return mTDSBillAmount
        End Get
        Set(value As Decimal)
            If mTDSBillAmount = value Then Exit Property
            mTDSBillAmount = value
            SetLoadedProperty("mTDSBillAmount")
        End Set
    End Property

    Public Property VCHSurchargeAmount As Decimal Implements IBillAllocation.VCHSurchargeAmount
        Get
            Return mVCHSurchargeAmount
        End Get
        Set(value As Decimal)
            If mVCHSurchargeAmount = value Then Exit Property
            mVCHSurchargeAmount = value
            SetLoadedProperty("mVCHSurchargeAmount")
        End Set
    End Property

    Public Property VCHTDSAmount As Decimal Implements IBillAllocation.VCHTDSAmount
        Get
            Return mVCHTDSAmount
        End Get
        Set(value As Decimal)
            If mVCHTDSAmount = value Then Exit Property
            mVCHTDSAmount = value
            SetLoadedProperty("mVCHTDSAmount")
        End Set
    End Property

    'This is added for mobile
    Public Property ServiceTaxLedgerID As Integer
        Get
            Return mServiceTaxLedgerID
        End Get
        Set(value As Integer)
            If mServiceTaxLedgerID = value Then Exit Property
            mServiceTaxLedgerID = value
            SetLoadedProperty("mServiceTaxLedgerID")
        End Set
    End Property

    Public Property IsForexRate As Boolean Implements IBillAllocation.IsForexRate
        Get
            Return mIsForexRate
        End Get
        Set(value As Boolean)
            ' On a new instance the field is False, so assigning False exits here and is never
            ' recorded; the same holds for 0 on the numeric properties.
            If mIsForexRate = value Then Exit Property
            mIsForexRate = value
            SetLoadedProperty("mIsForexRate")
        End Set
    End Property

    Public Property TDSDeducteeIsSpecialRate As Boolean Implements IBillAllocation.TDSDeducteeIsSpecialRate
        Get
            Return mTDSDeducteeIsSpecialRate
        End Get
        Set(value As Boolean)
            If mTDSDeducteeIsSpecialRate = value Then Exit Property
            mTDSDeducteeIsSpecialRate = value
            SetLoadedProperty("mTDSDeducteeIsSpecialRate")
        End Set
    End Property

    Public Property TDSDeducteeSectionNumber As String Implements IBillAllocation.TDSDeducteeSectionNumber
        Get
            Return mTDSDeducteeSectionNumber
        End Get
        Set(value As String)
            If mTDSDeducteeSectionNumber = value Then Exit Property
            mTDSDeducteeSectionNumber = value
            SetLoadedProperty("mTDSDeducteeSectionNumber")
        End Set
    End Property

    Public Property TDSDeducteeSpecialRate As Decimal Implements IBillAllocation.TDSDeducteeSpecialRate
        Get
            Return mTDSDeducteeSpecialRate
        End Get
        Set(value As Decimal)
            If mTDSDeducteeSpecialRate = value Then Exit Property
            mTDSDeducteeSpecialRate = value
            SetLoadedProperty("mTDSDeducteeSpecialRate")
        End Set
    End Property

    Public Property ServiceTaxLedgerAccount As ILedger Implements IBillAllocation.ServiceTaxLedgerAccount
        Get
            Return mServiceTaxLedgerAccount
        End Get
        Set(value As ILedger)
            ' Is compares references, so a different ILedger object with identical content still
            ' counts as a change and is recorded, while reassigning the same object does nothing.
            If mServiceTaxLedgerAccount Is value Then Exit Property
            mServiceTaxLedgerAccount = value
            SetLoadedProperty("mServiceTaxLedgerAccount")
        End Set
    End Property

    Public Property TDSLedgerAccount As ILedger Implements IBillAllocation.TDSLedgerAccount
        Get
            Return mTDSLedgerAccount
        End Get
        Set(value As ILedger)
            If mTDSLedgerAccount Is value Then Exit Property
            mTDSLedgerAccount = value
            SetLoadedProperty("mTDSLedgerAccount")
        End Set
    End Property

    Public Property TDSLedgerNC As String Implements IBillAllocation.TDSLedgerNC
        Get
            Return mTDSLedgerNC
        End Get
        Set(value As String)
            If mTDSLedgerNC = value Then Exit Property
            mTDSLedgerNC = value
            SetLoadedProperty("mTDSLedgerNC")
        End Set
    End Property

    Public Property TDSLedgerNCID As Integer
        Get
            Return mTDSLedgerNCID
        End Get
        Set(value As Integer)
            If mTDSLedgerNCID = value Then Exit Property
            mTDSLedgerNCID = value
            SetLoadedProperty("mTDSLedgerNCID")
        End Set
    End Property

    'Related to country changes
    Public Property ForexAmount As Decimal
        Get
            Return mForexAmount
        End Get
        Set(value As Decimal)
            If mForexAmount = value Then Exit Property
            mForexAmount = value
            SetLoadedProperty("mForexAmount")
        End Set
    End Property

    'Related to country changes
    Public Property ConversionRate As Decimal
        Get
            Return mConversionRate
        End Get
        Set(value As Decimal)
            ' Zero or negative rates are accepted as given; no range check is made here.
            If mConversionRate = value Then Exit Property
            mConversionRate = value
            SetLoadedProperty("mConversionRate")
        End Set
    End Property

    Public Property ProjectID As Integer
        Get
            Return mProjectID
        End Get
        Set(value As Integer)
            If mProjectID = value Then Exit Property
            mProjectID = value
            SetLoadedProperty("mProjectID")
        End Set
    End Property


    'To identify bill allocation is coming from Commission payment 
    Public Property IsCommissionPayment As Boolean Implements IBillAllocation.IsCommissionPayment
        Get
            Return mIsCommissionPayment
        End Get
        Set(value As Boolean)
            ' Written on every assignment, even when unchanged, and never passed to
            ' SetLoadedProperty.
            mIsCommissionPayment = value
        End Set
    End Property

#End Region

#Region "Implementation"

    Public Overrides Function GetXML() As String
        Return "Not Implemented"
    End Function

    Public Overrides Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        Return False
    End Function

#End Region

    'Related to country changes
    Friend Sub InternalSave(VoucherID As Integer, VouchersID As Integer, LedgerID As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean
        Return False
    End Function

#Region "Match Bill"


    Private Function SaveToBillAllocation(ByVal VoucherID As Integer, ByVal VouchersID As Integer, ByVal LedgerID As Integer, Optional ByRef iCurIndex As Decimal = 0) As Integer
    End Function

    'Related to country changes
    Private Function SetPendingAmounts(ByVal LedgerID As Integer, ByRef Amt As Decimal, ByRef ForexAmt As Decimal, ByVal VouchersID As Integer, Optional ByVal BillID As Integer = 0) As Boolean
    End Function

#End Region

    'Related to country changes
    Private Function InternalIsValid() As Boolean
    End Function

#Region "Duplicate Bill Ref Check"

    'In Case of Match bill, if already existing.
    Private Function IsBillNameAlreadyExists() As Boolean
    End Function

    'Related to country changes
    Private Function IsDuplicateBillName() As Boolean
    End Function
#End Region

#Region " Update Commission Amount in DB with the New associated commission Amount"

    Private Sub UpdateCommissionAmount(ByVal VouchersID As Integer, ByVal LedgerID As Integer)
    End Sub

    Private Sub UpdateCommissionAmountForReceipt(ByVal VouchersID As Integer)
    End Sub

#End Region

#Region "SQL Methods"

    'This would return the Insert Query for BillAllocation
    'Created on 08.06.2010.
    Friend Function GetSQL() As String
    End Function

    Private Function SaveToBillAllocationInSQL() As String
    End Function

    Private Function SetPendingAmountsSQL() As String
    End Function

    Private Function UpdateCommissionAmountInSQL() As String
    End Function

    Private Function UpdateCommissionAmountForReceiptInSQL() As String
    End Function

#End Region

#Region "Equal To Operator"

    Public Shared Operator =(ByVal V1 As BillAllocation, ByVal V2 As BillAllocation) As Boolean
    End Operator
    Public Shared Operator <>(ByVal V1 As BillAllocation, ByVal V2 As BillAllocation) As Boolean
    End Operator
#End Region

End Class
