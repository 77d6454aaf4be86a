' Represents one ledger master record on top of BaseMasterEntity. Most of its working properties
' read and write named columns of the entity's current row through GetColumnValue and
' SetColumnValue, and each read supplies its own fallback value, while a few values are kept only
' in fields of the object. The entity is tied to a LedgerView that GetView builds on first use;
' Save hands the whole object to that view, and Delete issues a delete-by-key command. Interest
' details and address details are child views cached per instance, rebuilt when their Owner is not
' this object, and new child rows are created through them. Attachments come from a fresh
' AttachmentView on each access, and CashBalance queries the database directly every time it is
' read.
Imports System.Xml

<Serializable()> _
Partial Public Class Ledger
    Inherits BaseMasterEntity
    Implements ILedger


#Region "Declaration Of Objects"

    Public ReadOnly Property View() As ILedgerView Implements ILedger.View
        Get
            ' Me.GetView runs the override further down, so a LedgerView is created lazily
            ' through this property. The result must also convert to ILedgerView.
            Return CType(Me.GetView(), ILedgerView)
        End Get
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Wraps an existing data row together with the view it belongs to, handing both unchanged to
    ''' the BaseMasterEntity constructor.
    ''' </summary>
    Public Sub New(ByVal _view As LedgerView, ByVal row As DataRow)
        MyBase.New(_view, row)

    End Sub

    ''' <summary>
    ''' Takes a view but no row. CreateNewTemplate uses this form to start a new ledger over the
    ''' same view as an existing one.
    ''' </summary>
    Public Sub New(ByVal _view As LedgerView)
        MyBase.New(_view)

    End Sub

    ''' <summary>
    ''' Passes Nothing as the view. GetView creates a LedgerView whenever the view field is still
    ''' Nothing, so a ledger built this way gets its view on the first read of View.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property RemoteID() As String Implements ILedger.RemoteID
        Get
        End Get
    End Property

    ''' <summary>
    ''' AlterID, TDSDeducteeTypeID and TDSRateNameID keep their values in these fields instead of
    ''' row columns, so setting them never goes through SetColumnValue. Because the class is
    ''' Serializable and these fields are not marked NonSerialized, they travel with a serialized
    ''' copy of the object.
    ''' </summary>
    Private m_AlterID As Integer
    Private m_TDSDeducteeTypeID As eDeducteeType
    Private m_TDSRateNameID As eTDSRateName

    Private Property AlterID() As Integer
        Get
            Return m_AlterID
        End Get
        Set(ByVal value As Integer)
            m_AlterID = value
        End Set
    End Property
    Public Property AdditionalName() As String Implements ILedger.AdditionalName
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property Address() As String Implements ILedger.Address
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    ''' <summary>
    ''' Reads the AffectsStock column with False as the fallback passed to GetColumnValue. If the
    ''' column holds a number, CBool turns 0 into False and any other number into True.
    ''' </summary>
    Public Property AffectsStock() As Boolean Implements ILedger.AffectsStock
        Get
            Return CBool(GetColumnValue("AffectsStock", False))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("AffectsStock", Value)
        End Set
    End Property

    Public Property BankDetails() As String Implements ILedger.BankDetails
        Get
            Return CStr(GetColumnValue("BankDetails", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("BankDetails", Value)
        End Set
    End Property

    ''' <summary>
    ''' CInt converts the stored value to Integer, so a fractional value is rounded with banker's
    ''' rounding: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Property BillCreditPeriod() As Integer Implements ILedger.BillCreditPeriod
        Get
            Return CInt(GetColumnValue("BillCreditPeriod", 0))
        End Get
        Set(ByVal Value As Integer)
            SetColumnValue("BillCreditPeriod", Value)
        End Set
    End Property

    ''' <summary>
    ''' Maps to the BalanceType column, not to a column named Credit. Only the value 1 reads as
    ''' credit, so 0, 2 or any other number gives False. The setter writes only 1 or 0, so any other
    ''' stored value lasts only until the next assignment.
    ''' </summary>
    Public Property Credit() As Boolean Implements  ILedger.Credit
        Get
            Return CInt(GetColumnValue("BalanceType", 0)) = 1
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("BalanceType", If(Value, 1, 0))
        End Set
    End Property

    Public Property CreditLimit() As Decimal Implements ILedger.CreditLimit
        Get
            ' The fallback is written 0D so it is already a Decimal, matching the CDec conversion
            ' of a stored value.
            Return CDec(GetColumnValue("CreditLimit", 0D))
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue("CreditLimit", value)
        End Set
    End Property

    Public Property DepreciationOpeningBalance() As Decimal Implements ILedger.DepreciationOpeningBalance
        Get

        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property DepreciationRate() As Decimal Implements ILedger.DepreciationRate
        Get
            Return CDec(GetColumnValue("DepreciationRate", 0D))
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue("DepreciationRate", value)
        End Set
    End Property

    Public Property DepreciationRateForIT() As Decimal Implements ILedger.DepreciationRateForIT
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property EMail() As String Implements ILedger.EMail
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ForServiceTax() As Boolean Implements ILedger.ForServiceTax
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IncomeTaxNumber() As String Implements ILedger.IncomeTaxNumber
        Get
            Return CStr(GetColumnValue("IncomeTaxNumber", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("IncomeTaxNumber", Value)
        End Set
    End Property

    Public Property InterestOnBillwise() As Boolean Implements ILedger.InterestOnBillwise
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IsBillwiseOn() As Boolean Implements ILedger.IsBillwiseOn
        Get
            Return CBool(GetColumnValue("IsBillwiseOn", False))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("IsBillwiseOn", Value)
        End Set
    End Property

    Public Property IsCondensed() As Boolean Implements ILedger.IsCondensed
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IsCostCentresOn() As Boolean Implements ILedger.IsCostCentresOn
        Get
            Return CBool(GetColumnValue("IsCostCentresOn", False))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("IsCostCentresOn", Value)
        End Set
    End Property

    Public Property IsInputCredit() As Boolean Implements ILedger.IsInputCredit
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IsInterestOn() As Boolean Implements ILedger.IsInterestOn
        Get
            Return CBool(GetColumnValue("IsInterestOn", False))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("IsInterestOn", Value)
        End Set
    End Property

    Public Property IsFavorite() As Boolean Implements ILedger.IsFavorite
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property LedgerContact() As String Implements ILedger.LedgerContact
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property LedgerFax() As String Implements ILedger.LedgerFax
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property LedgerName() As String Implements ILedger.LedgerName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented, so its value sits in a hidden backing field of the object. Setting it
    ''' changes no row column.
    ''' </summary>
    Public Property ReservedName As String

    Public Property LedgerPhone() As String Implements ILedger.LedgerPhone
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property Narration() As String Implements ILedger.Narration
        Get
            Return CStr(GetColumnValue("Narration", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Narration", Value)
        End Set
    End Property

    ''' <summary>
    ''' Property name and column name differ: OpBalance reads and writes the OpeningBalance column.
    ''' Code that addresses the column by name, for example through SetField, must use
    ''' OpeningBalance.
    ''' </summary>
    Public Property OpBalance() As Decimal Implements ILedger.OpBalance
        Get
            Return CDec(GetColumnValue("OpeningBalance", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningBalance", Value)
        End Set
    End Property


    Public Property OverrideAdvInterest() As Boolean Implements ILedger.OverrideAdvInterest
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property OverrideInterest() As Boolean Implements ILedger.OverrideInterest
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property VendorType() As eVendorType Implements ILedger.VendorType
        Get

        End Get
        Set(ByVal Value As eVendorType)
        End Set
    End Property

    Public Property PerSurCalculation() As Decimal Implements ILedger.PerSurCalculation
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property PinCode() As String Implements ILedger.PinCode
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property PriceLevel() As IPriceLevel Implements ILedger.PriceLevel
        Get

        End Get
        Set(ByVal value As IPriceLevel)
        End Set
    End Property

    Private ReadOnly Property PriceLevelID() As Integer
        Get

        End Get
    End Property

    Public Property RateOfTaxCalculation() As Decimal Implements ILedger.RateOfTaxCalculation
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ReconcileStartDate() As Date Implements ILedger.ReconcileStartDate
        Get

        End Get
        Set(ByVal Value As Date)
        End Set
    End Property

    Public Property RegistrationNumber() As String Implements ILedger.RegistrationNumber
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property SalesTaxNumber() As String Implements ILedger.SalesTaxNumber
        Get
            Return CStr(GetColumnValue("SalesTaxNumber", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("SalesTaxNumber", Value)
        End Set
    End Property

    Public Property CSTNumber() As String Implements ILedger.CSTNumber
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property StateCode() As Integer Implements ILedger.StateCode
        Get

        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property UsedinVatReturn() As Boolean Implements ILedger.UsedinVatReturn
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property City() As String Implements ILedger.City
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property TaxClassificationName() As eTaxClassification Implements ILedger.TaxClassificationName
        Get

        End Get
        Set(ByVal Value As eTaxClassification)
        End Set
    End Property

    Public Property MethodOfDutyCalculation() As eMethodOfCalculation Implements ILedger.MethodOfDutyCalculation
        Get

        End Get
        Set(ByVal Value As eMethodOfCalculation)
        End Set
    End Property

    Public Property TypeOfDutyTax() As eTypeOfDutyTax Implements ILedger.TypeOfDutyTax
        Get

        End Get
        Set(ByVal Value As eTypeOfDutyTax)
        End Set
    End Property

    Public Property TypeOfReturn() As Integer Implements ILedger.TypeOfReturn
        Get

        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property TypeOfTDSLedger() As eNatureOfPayment Implements ILedger.TypeOfTDSLedger
        Get

        End Get
        Set(ByVal Value As eNatureOfPayment)
        End Set
    End Property

    Public Property UsedForTDSded() As Boolean Implements ILedger.UsedForTDSded
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property UseForVat() As Boolean Implements ILedger.UseForVat
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented like ReservedName, so this value lives on the object and is not written
    ''' through SetColumnValue.
    ''' </summary>
    Public Property VATTINNumber As String Implements ILedger.VATTINNumber

    Public Property IgnoreTDSExempt() As Boolean Implements ILedger.IgnoreTDSExempt
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TarrifType() As Boolean Implements ILedger.TarrifType
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property AccountGroup As IAccountGroup Implements ILedger.AccountGroup
        Get

        End Get
        Set(ByVal Value As IAccountGroup)
        End Set
    End Property

    Public Property IsTCSApplicable() As Boolean Implements ILedger.IsTCSApplicable
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Backed by m_TDSDeducteeTypeID instead of a column. Unlike the column-backed properties, this
    ''' value never reaches the row through SetColumnValue.
    ''' </summary>
    Public Property TDSDeducteeTypeID() As eDeducteeType Implements ILedger.TDSDeducteeTypeID
        Get
            Return m_TDSDeducteeTypeID
        End Get
        Set(ByVal value As eDeducteeType)
            m_TDSDeducteeTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Same field-backed pattern as TDSDeducteeTypeID, using m_TDSRateNameID.
    ''' </summary>
    Public Property TDSRateNameID() As eTDSRateName Implements ILedger.TDSRateNameID
        Get
            Return m_TDSRateNameID
        End Get
        Set(ByVal value As eTDSRateName)
            m_TDSRateNameID = value
        End Set
    End Property

    Public Property IsTDSApplicable() As Boolean Implements ILedger.IsTDSApplicable
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IgnoreExemptionLimit() As Boolean Implements ILedger.IgnoreExemptionLimit
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsLowerNoDeductionApplicable() As Boolean Implements ILedger.IsLowerNoDeductionApplicable
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property SectionNumber() As eSectionNumber Implements ILedger.SectionNumber
        Get

        End Get
        Set(ByVal value As eSectionNumber)
        End Set
    End Property


    Public Property TDSLowerRate() As Decimal Implements ILedger.TDSLowerRate
        Get

        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Friend Property RefreshID() As eRefreshID
        Get
        End Get
        Set(ByVal value As eRefreshID)
        End Set
    End Property

    Public Property OpeningBalAsPerITAct() As Decimal Implements ILedger.OpeningBalAsPerITAct
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ChequeTemplateFilename() As String Implements ILedger.ChequeTemplateFilename
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property FirstSignatory() As String Implements ILedger.FirstSignatory
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property SecondSignatory() As String Implements ILedger.SecondSignatory
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property ForExOpeningBalAmountString() As String Implements ILedger.ForExOpeningBalAmountString
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property ForExConversionRate() As Decimal Implements ILedger.ForExConversionRate
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property Currency() As ICurrency Implements ILedger.Currency
        Get
        End Get
        Set(ByVal value As ICurrency)
        End Set
    End Property

    Public Property ForexOpeningBalance() As Decimal Implements ILedger.ForexOpeningBalance
        Get
        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property IsInActive() As Boolean Implements ILedger.IsInActive
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsAudited() As Boolean Implements ILedger.IsAudited
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property
    Public Property ClosingBalance() As Decimal
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property
    Public Property TransactionCr() As Decimal
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property TransactionDr() As Decimal
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property
    Public Property CommissionCalculationMethod() As eCommissionCalculationMethod Implements ILedger.CommissionCalculationMethod
        Get

        End Get
        Set(ByVal Value As eCommissionCalculationMethod)
        End Set
    End Property

    Public Property OverrideCommission() As Boolean Implements ILedger.OverrideCommission
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property MaintainCommission() As Boolean Implements ILedger.MaintainCommission
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property CommissionRate() As Decimal Implements ILedger.CommissionRate
        Get

        End Get
        Set(ByVal value As Decimal)
        End Set
    End Property

    Public Property AppliedTo() As String Implements ILedger.AppliedTo
        Get

        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property CommissionOnRealisation() As Boolean Implements ILedger.CommissionOnRealisation
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property ExciseCommissionerate() As String Implements ILedger.ExciseCommissionerate
        Get

        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property ExciseDivision() As String Implements ILedger.ExciseDivision
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseNatureOfPurchase() As eNatureOfPurchase Implements ILedger.ExciseNatureOfPurchase
        Get

        End Get
        Set(ByVal Value As eNatureOfPurchase)
        End Set
    End Property

    Public Property ExciseRange() As String Implements ILedger.ExciseRange
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseRegNo() As String Implements ILedger.ExciseRegNo
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseECCNo() As String Implements ILedger.ExciseECCNo
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseServiceProviderRegNo() As String Implements ILedger.ExciseServiceProviderRegNo
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property IsFBTApplicable() As Boolean Implements ILedger.IsFBTApplicable
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property
    Public Property LedgerFBTCategory() As eFBTCategory Implements ILedger.LedgerFBTCategory
        Get

        End Get
        Set(ByVal Value As eFBTCategory)
        End Set
    End Property

    Public Property BillingAddress() As ILedgerAddressDetail Implements ILedger.BillingAddress
        Get

        End Get
        Set(ByVal Value As ILedgerAddressDetail)
        End Set
    End Property

    Public Property ShippingAddress() As ILedgerAddressDetail Implements ILedger.ShippingAddress
        Get

        End Get
        Set(ByVal Value As ILedgerAddressDetail)
        End Set
    End Property

    Public Property StatementAddress() As ILedgerAddressDetail Implements ILedger.StatementAddress
        Get

        End Get
        Set(ByVal Value As ILedgerAddressDetail)
        End Set
    End Property

    'properties to be used for export invoice

    Public Property DestinationCountry() As String Implements ILedger.DestinationCountry
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property PackageMarks() As String Implements ILedger.PackageMarks
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property NumPackages() As String Implements ILedger.NumPackages
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property VoucherCrossComment() As String Implements ILedger.VoucherCrossComment
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property PurchaseOrderNo() As String Implements ILedger.PurchaseOrderNo
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property BuyerName() As String Implements ILedger.BuyerName
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property StRegDate() As Date Implements ILedger.StRegDate
        Get

        End Get
        Set(ByVal Value As Date)
        End Set
    End Property

    Public Property ServiceCategory() As eServiceCategory Implements ILedger.ServiceCategory
        Get

        End Get
        Set(ByVal Value As eServiceCategory)
        End Set
    End Property

    Public Property IsExempted() As Boolean Implements ILedger.IsExempted
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ServiceTaxClassification() As eServiceTaxClassification Implements ILedger.ServiceTaxClassification
        Get

        End Get
        Set(ByVal value As eServiceTaxClassification)
        End Set
    End Property

    Public Property NotificationNumber() As String Implements ILedger.NotificationNumber
        Get

        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property SalesInvoiceTemplate() As String Implements ILedger.SalesInvoiceTemplate
        Get

        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property DutyHead() As IExciseTypeOfDuty Implements ILedger.DutyHead
        Get

        End Get
        Set(ByVal Value As IExciseTypeOfDuty)
        End Set
    End Property

    Public Property IsPayRollGenerated() As Boolean Implements ILedger.IsPayRollGenerated
        Get

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented, so this flag is held on the object and not in a row column.
    ''' </summary>
    Public Property HasImage As Boolean Implements ILedger.HasImage

    Public ReadOnly Property LedgerImage As Drawing.Bitmap
        Get

        End Get
    End Property

    Public Property TypeOfActivities() As eTypeOfActivities Implements ILedger.TypeOfActivities
        Get

        End Get
        Set(ByVal value As eTypeOfActivities)
        End Set
    End Property

#End Region
#Region "Methods"
    ' Method to save the record as saves as
    Public Sub SaveAs(ByVal newName As String) Implements ILedger.SaveAs

    End Sub
    ''' <summary>
    ''' Passes the whole entity to the view's UpdateBaseView. The Catch only rethrows with a bare
    ''' Throw, which keeps the original stack trace, so callers receive failures from UpdateBaseView
    ''' unchanged.
    ''' </summary>
    Public Overrides Sub Save()
        Try
            ' Reads the view field directly instead of going through GetView. The view must
            ' therefore already be set, either by a constructor or by an earlier GetView call,
            ' before Save runs.
            m_view.UpdateBaseView(Me)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>A ledger needs a name.</summary>
    Public Overrides Function IsValid() As Boolean
        ' Whitespace alone counts as no name. "   " trims to "" and returns False, while " Cash "
        ' trims to "Cash" and passes.
        Return Name.Trim() <> ""
    End Function

    Public Overrides Sub Delete()
        Try
            ' Removes the record by key through the inherited ExecuteIDCommand. The rethrow-only
            ' Catch behaves as in Save, letting errors pass through as they are.
            ExecuteIDCommand(CommandOperation.DeleteByKey)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    ''This will change cr/dr based on opening balance
    Private Sub SetCRDRForZeroOpeningBalance()

    End Sub

    ''' <summary>
    ''' Lazy creation: the first call builds a LedgerView and stores it in m_View. Every later call
    ''' returns that same instance, which is also what the View property and CreateNewTemplate
    ''' receive.
    ''' </summary>
    Protected Overloads Overrides Function GetView() As IBaseView
        If m_View Is Nothing Then
            m_View = New LedgerView
        End If
        Return m_View
    End Function

    ' Method to load a ledger from XML
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Sub LoadAddressXML(ByVal iterChild As System.Xml.XPath.XPathNodeIterator)

    End Sub

    Public Overrides Function GetXML() As String


    End Function

#End Region

#Region "Sub-Table"

    ' Method for accessing sub-table: Aliases
    Public Function CreateAliasRow() As IAliasLedger Implements ILedger.CreateAliasRow

    End Function


    Public ReadOnly Property [Alias]() As IAliasLedgerView Implements ILedger.Alias
        Get

        End Get
    End Property


    ' Method for accessing sub-table: BillAllocations
    Public Function CreateBillAllocationsRow() As ILedgerBillWiseAllocation Implements ILedger.CreateBillAllocationsRow

    End Function


    Public ReadOnly Property BillAllocations() As ILedgerBillWiseAllocationView Implements ILedger.BillAllocations
        Get

        End Get
    End Property


    ' Method for accessing sub-table: InterestDetails
    ' The ledger's own interest rules are the rows whose BillID is the ledger's ID.
    Public Function CreateInterestDetailsRow() As ILedgerInterestDetail Implements ILedger.CreateInterestDetailsRow
        Dim _InterestDetail As New LedgerInterestDetail()
        ' DataTable.NewRow gives a row with the interest table's columns. The row stays detached
        ' until it is added to that table's Rows.
        _InterestDetail.Row = InterestDetails.itsTable.NewRow
        ' Include starts as False, so a new interest row is marked as not included until the
        ' caller changes it.
        _InterestDetail.Row("Include") = False
        ' Links the detail to the same cached InterestDetails view whose table produced its row,
        ' so row and view belong together.
        _InterestDetail.View = InterestDetails
        Return _InterestDetail
    End Function

    ''' <summary>
    ''' Marked NonSerialized, so the cached view is left out when the ledger is serialized and is
    ''' Nothing in a deserialized copy.
    ''' </summary>
    <NonSerialized()> Private m_interestDetails As LedgerInterestDetailView

    Public ReadOnly Property InterestDetails() As ILedgerInterestDetailView Implements ILedger.InterestDetails
        Get
            ' Rebuilds the view when it is missing or when its Owner is a different object. After
            ' deserialization the first read therefore creates a fresh view bound to this
            ' instance.
            If m_interestDetails Is Nothing OrElse m_interestDetails.Owner IsNot Me Then m_interestDetails = New LedgerInterestDetailView(Me)
            Return m_interestDetails
        End Get
    End Property


    Public Function CreateStockInHandRow() As ILedgerStockInHand Implements ILedger.CreateStockInHandRow

    End Function

    Public ReadOnly Property LedgerStockInHand() As ILedgerStockInHandView Implements ILedger.LedgerStockInHand
        Get

        End Get
    End Property
    'Address Table
    ' The ledger's addresses are the rows whose LedgerID is the ledger's ID.
    Public Function CreateAddressDetailsRow() As ILedgerAddressDetail Implements ILedger.CreateAddressDetailsRow
        ' The LedgerAddressDetail constructor takes the concrete LedgerAddressDetailView, hence
        ' the cast. The view comes from AddressDetails, so it is the cached one for this ledger.
        Dim detail As New LedgerAddressDetail(CType(AddressDetails, LedgerAddressDetailView))
        ' ID is read at this moment. If ID is 42, the new address carries LedgerID 42, and a later
        ' change to the ledger's ID does not update this row.
        detail("LedgerID") = ID
        Return detail
    End Function

    ''' <summary>
    ''' Excluded from serialization like m_interestDetails, so a deserialized ledger starts without
    ''' a cached address view.
    ''' </summary>
    <NonSerialized()> Private m_addressDetails As LedgerAddressDetailView

    Public ReadOnly Property AddressDetails() As ILedgerAddressDetailView Implements ILedger.AddressDetails
        Get
            ' Uses the same missing-or-foreign-Owner check as InterestDetails. The cast in
            ' CreateAddressDetailsRow relies on this getter always storing a
            ' LedgerAddressDetailView.
            If m_addressDetails Is Nothing OrElse m_addressDetails.Owner IsNot Me Then m_addressDetails = New LedgerAddressDetailView(Me)
            Return m_addressDetails
        End Get
    End Property
    Public Function CreateExciseOpeningBalanceDetail() As ILedgerExciseOpeningBalanceDetail Implements ILedger.CreateExciseOpeningBalanceDetail

    End Function

    Public ReadOnly Property ExciseOpeningBalanceDetail As ILedgerExciseOpeningBalanceDetailView Implements ILedger.ExciseOpeningBalanceDetail
        Get

        End Get
    End Property

    ' The ledger's attachments are kept under its GUID, as a voucher's are.
    Public Function CreateAttachment() As IAttachment Implements ILedger.CreateAttachment
        ' Goes through the Attachment property, which builds a new AttachmentView, then casts it
        ' to the concrete type to reach its CreateAttachment. The view used here is not kept
        ' afterwards.
        Return CType(Attachment, AttachmentView).CreateAttachment()
    End Function

    Public ReadOnly Property Attachment() As IAttachmentView Implements ILedger.Attachment
        Get
            ' No caching: every read returns a new AttachmentView bound to this ledger, so
            ' anything held on one returned view is not seen through the next read.
            Return New AttachmentView(Me)
        End Get
    End Property
#End Region

#Region "Sql Generation"
    Private Function InsertSQL(ByVal iParentGroupID As Integer, ByVal DrCr As String, ByVal State As String, ByVal sTypeofDutyTax As String, ByVal dReconcileStartDate As String, ByVal iOpeningBalance As Decimal, ByVal iForexOpeningBalance As Decimal) As String

    End Function

    Private Function UpdateSQL(ByVal iParentGroupID As Integer, ByVal mRecID As Integer, ByVal DrCr As String, ByVal State As String, ByVal sTypeofDutyTax As String, ByVal dReconcileStartDate As String, ByVal iOpeningBalance As Decimal, ByVal iForexOpeningBalance As Decimal) As String

    End Function

#End Region

#Region "Permissions"
    Private Function HasPermissionToSave() As Boolean

    End Function

    Private Sub HasPermissionToDelete()

    End Sub

    Protected Overrides Sub SetDefault()

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub


#End Region

#Region " Columns by name (older screens) "
    ''' <summary>
    ''' The ledger's key. CreateAddressDetailsRow copies it into LedgerID and CashBalance filters
    ''' postings by it, so both use whatever value the row holds at call time.
    ''' </summary>
    Public Property ID() As Integer Implements ILedger.ID
        Get
            Return GetColumnValue("ID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("ID", value)
        End Set
    End Property

    Public Property BankDetailsID() As Integer Implements ILedger.BankDetailsID
        Get
            Return GetColumnValue("BankDetailsID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("BankDetailsID", value)
        End Set
    End Property

    Public Property GroupsID() As Integer Implements ILedger.GroupsID
        Get
            Return GetColumnValue("GroupsID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("GroupsID", value)
        End Set
    End Property

    Public Property InterestDetailsRangeID() As Integer Implements ILedger.InterestDetailsRangeID
        Get
            Return GetColumnValue("InterestDetailsRangeID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("InterestDetailsRangeID", value)
        End Set
    End Property

    Public Property LastModifiedBy() As String Implements ILedger.LastModifiedBy
        Get
            Return GetColumnValue("LastModifiedBy", "")
        End Get
        Set(ByVal value As String)
            SetColumnValue("LastModifiedBy", value)
        End Set
    End Property

    Public Property ParentID() As Integer Implements ILedger.ParentID
        Get
            Return GetColumnValue("ParentID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("ParentID", value)
        End Set
    End Property

    Public Property ExCiseDetailsID() As Integer Implements ILedger.ExCiseDetailsID
        Get
            Return GetColumnValue("ExCiseDetailsID", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("ExCiseDetailsID", value)
        End Set
    End Property

    Public Property GroupNo() As Integer Implements ILedger.GroupNo
        Get
            Return GetColumnValue("GroupNo", 0)
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("GroupNo", value)
        End Set
    End Property

    ''' <summary>
    ''' Shadows hides the base class's GUID member by name. Code that holds this object as a
    ''' BaseMasterEntity reaches the base member, while code that holds a Ledger or ILedger gets
    ''' this column-backed property.
    ''' </summary>
    Public Shadows Property GUID() As String Implements ILedger.GUID
        Get
            Return CStr(GetColumnValue("GUID", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("GUID", value)
        End Set
    End Property

    ''' <summary>
    ''' Writes any column the caller names straight through SetColumnValue, with no mapping from
    ''' property names. SetField("OpeningBalance", 5D) matches OpBalance = 5D, while
    ''' SetField("OpBalance", 5D) targets a column of that exact name.
    ''' </summary>
    Public Sub SetField(ByVal fieldName As String, ByVal value As Object) Implements ILedger.SetField
        SetColumnValue(fieldName, value)
    End Sub

    Public Function CreateNewTemplate(Optional ByVal source As Object = Nothing) As ILedger Implements ILedger.CreateNewTemplate
        ' The new ledger shares this ledger's view but takes no row from it. Reading View first
        ' makes GetView create a LedgerView if none exists yet.
        Return New Ledger(CType(Me.View, LedgerView))
    End Function

    Public Function GetAttachments() As IList Implements ILedger.GetAttachments
        ' Collects the attachment entities into a concrete AttachmentCollection, returned through
        ' the IList interface.
        Dim list As New AttachmentCollection
        ' Attachment builds a new AttachmentView on each access, so it is read once here and that
        ' single view serves the whole loop.
        Dim view As IAttachmentView = Attachment
        ' The bound comes from view.Count while the rows come from view.DataTable.Rows, so the
        ' loop relies on Count matching the table's row count. A view with Count 0 gives an empty
        ' collection.
        For i As Integer = 0 To view.Count - 1
            ' GetEntity turns each DataRow into an entity, which is cast to the concrete
            ' Attachment. An entity of any other type raises InvalidCastException.
            list.Add(CType(view.GetEntity(view.DataTable.Rows(i)), Attachment))
        Next
        Return list
    End Function
#End Region

    ''' <summary>The ledger's current balance: the total of its postings (debit positive, credit negative).</summary>
    Public ReadOnly Property CashBalance() As Double
        Get
            ' Creates a new DBMisc on every read and hands ID to the helper alongside the @p0
            ' placeholder, so the ledger's key is not written into the SQL text. Each read of
            ' CashBalance is a separate round trip to the database.
            Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT SUM(Amount) FROM AccountingAllocations WHERE LedgerID = @p0", ID)
            ' SUM over no matching rows returns one row holding NULL. A ledger with no
            ' AccountingAllocations rows therefore returns 0 here instead of failing in CDbl, and
            ' a missing table or an empty result also gives 0.
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
            ' CDbl converts the summed amount to Double. For example, allocations of 100 and -40
            ' give 60.
            Return CDbl(dt.Rows(0)(0))
        End Get
    End Property

End Class
