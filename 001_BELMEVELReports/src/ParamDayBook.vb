' Holds the options for a day book report as a serializable set of flags, identifiers, filter
' strings and dates. Most properties implement IParamDayBook and read or write one private field
' each. The report period is not stored here: FromDate and ToDate forward to the StartDate and
' EndDate inherited from ReportOptionsBase, converting each assigned value with CDate. Reset walks
' the properties returned by reflection and puts String, integer and Boolean properties back to
' empty, zero or False, unless a DoNotClone attribute keeps them. Enum, Date and Object properties
' keep their values across Reset, so callers that need those cleared must assign them themselves.
Imports System.Reflection
Imports BELMEVEL.Reports.ReportsCore.ReportsBL
Imports BELMEVEL.Reports.ReportsCore

''' <summary>
''' Serializable, so a formatter can copy or persist the whole option set, including the hidden
''' backing fields of the auto-implemented properties at the end of the class. Any value later
''' stored in an Object-typed property must also be serializable for that to succeed.
''' </summary>
<Serializable()> _
Public Class ParamDayBook
    Inherits ReportOptionsBase
    Implements IParamDayBook
#Region " Declaration "
    ''' <summary>
    ''' Enum-typed fields such as this one, mVchType and mTypeOfEntriesToShow survive Reset. Their
    ''' properties report their own enum type name, which matches none of the cases Reset handles.
    ''' </summary>
    Private mMethodOfBalancing As eMethodOfBalancing
    ''' <summary>
    ''' Starts as Nothing on a new instance but reads "" after Reset. Code that tests for Nothing
    ''' sees the two states differently. The same holds for every String field here.
    ''' </summary>
    Private mWindowID As String
    Private mIsVoucherTitle As Boolean
    ''' <summary>
    ''' Friend rather than Private, so code elsewhere in this assembly can set the flag without
    ''' going through ShowDetailed. Such writes still land in the same storage that the property and
    ''' Reset use.
    ''' </summary>
    Friend mShowDetailed As Boolean
    Private mFromCashFlow As Boolean
    Private mFromFundFlow As Boolean
    Private mMultiAccountPrinting As Boolean
    Private mLedgerCriteriaID As Integer
    Private mGroupCriteriaID As Integer
    Private mCostCentreID As Integer
    Private mVchType As eVchType
    Private mFromGroupCashFlow As Boolean
    Private mFromGroupFundFlow As Boolean
    Private mFromDayBook As Boolean
    Private mFromCCBreakUp As Boolean
    Private mFromSalesPurcOrder As Boolean
    Private mShowNarration As Boolean
    Private mShowBillwiseDetail As Boolean
    Private mShowCostCentreDetail As Boolean
    Private mShowInventoryDetail As Boolean
    ''' <summary>
    ''' Friend like mShowDetailed, so it is reachable from inside the assembly without the
    ''' ShowEnteredAlteredBy property.
    ''' </summary>
    Friend mShowEnteredAlteredBy As Boolean
    Private mShowDescription As Boolean
    ''' <summary>
    ''' Friend like mShowDetailed, so it is reachable from inside the assembly without the ShowForex
    ''' property.
    ''' </summary>
    Friend mShowForex As Boolean
    Private mShowColumnar As Boolean
    Private mShowExtract As Boolean
    ''' <summary>
    ''' These three Integer codes are set to 0 by Reset, so 0 is the value they hold right after a
    ''' reset.
    ''' </summary>
    Private mVoucherEntryType As Integer
    Private mSortingMethod As Integer
    Private mAppearenceOfName As Integer
    Private mIsOptionalVoucher As Boolean
    Private mIsPostDatedVoucher As Boolean
    Private mIsGroupCashFlowCr As Boolean
    Private mIsGroupCashFlowDr As Boolean
    Private mIsLedgerWise As Boolean
    Private mIsGroupWise As Boolean
    Private mFromJobWorkAnalysis As Boolean
    Private mReconciledVouchers As Boolean
    ''' <summary>
    ''' A Date, so Reset leaves it alone and ReconcileDate keeps whatever was last assigned. A new
    ''' instance starts at Date's default value.
    ''' </summary>
    Private mReconcileDate As Date
    Private mVoucherType As String
    Private mVoucherTypeName As String
    Private mVoucherTypeID As Integer
    Private mShowClearVouchers As Boolean
    Private mVouchersID As String
    Private mTypeOfEntriesToShow As TypeOfEntries
    Private mShowOpeningBalance As Boolean
    ''' <summary>
    ''' Friend like the other Friend flags, and the backing store of ShowCommission.
    ''' </summary>
    Friend mShowCommission As Boolean
    Private mTransactions As String
    Private mShowLineBalance As Boolean

#End Region
#Region "Defintion"
    ''' <summary>
    ''' Transactions and ShowCommission are not part of IParamDayBook. Code that holds the object
    ''' only through that interface cannot reach them.
    ''' </summary>
    Public Property Transactions() As String
        Get
            Return Me.mTransactions
        End Get
        Set(ByVal Value As String)
            Me.mTransactions = Value
        End Set
    End Property
    Public Property ShowCommission() As Boolean
        Get
            Return Me.mShowCommission
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowCommission = Value
        End Set
    End Property
    Public Property MethodOfBalancing() As eMethodOfBalancing Implements IParamDayBook.MethodOfBalancing
        Get
            Return mMethodOfBalancing
        End Get
        Set(ByVal Value As eMethodOfBalancing)
            mMethodOfBalancing = Value
        End Set
    End Property

    ''' <summary>
    ''' Unrelated to the Object-typed sWindowID and strWindowID near the end of the class. Each has
    ''' its own storage, so setting one does not change the others.
    ''' </summary>
    Public Property WindowID() As String Implements IParamDayBook.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Property IsVoucherTitle() As Boolean Implements IParamDayBook.IsVoucherTitle
        Get
            Return mIsVoucherTitle
        End Get
        Set(ByVal Value As Boolean)
            mIsVoucherTitle = Value
        End Set
    End Property

    Public Property ShowDetailed() As Boolean Implements IParamDayBook.ShowDetailed
        Get
            Return Me.mShowDetailed
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowDetailed = Value
        End Set
    End Property

    Public Property FromCashFlow() As Boolean Implements IParamDayBook.FromCashFlow
        Get
            Return mFromCashFlow
        End Get
        Set(ByVal Value As Boolean)
            mFromCashFlow = Value
        End Set
    End Property

    Public Property FromFundFlow() As Boolean Implements IParamDayBook.FromFundFlow
        Get
            Return mFromFundFlow
        End Get
        Set(ByVal Value As Boolean)
            mFromFundFlow = Value
        End Set
    End Property

    Public Property MultiAccountPrinting() As Boolean Implements IParamDayBook.MultiAccountPrinting
        Get
            Return mMultiAccountPrinting
        End Get
        Set(ByVal Value As Boolean)
            mMultiAccountPrinting = Value
        End Set
    End Property

    Public Property LedgerCriteriaID() As Integer Implements IParamDayBook.LedgerCriteriaID
        Get
            Return mLedgerCriteriaID
        End Get
        Set(ByVal Value As Integer)
            mLedgerCriteriaID = Value
        End Set
    End Property

    Public Property GroupCriteriaID() As Integer Implements IParamDayBook.GroupCriteriaID
        Get
            Return mGroupCriteriaID
        End Get
        Set(ByVal Value As Integer)
            mGroupCriteriaID = Value
        End Set
    End Property

    Public Property CostCentreID() As Integer Implements IParamDayBook.CostCentreID
        Get
            Return mCostCentreID
        End Get
        Set(ByVal Value As Integer)
            mCostCentreID = Value
        End Set
    End Property

    Public Property VchType() As eVchType Implements IParamDayBook.VchType
        Get
            Return mVchType
        End Get
        Set(ByVal Value As eVchType)
            mVchType = Value
        End Set
    End Property

    Public Property FromGroupCashFlow() As Boolean Implements IParamDayBook.FromGroupCashFlow
        Get
            Return mFromGroupCashFlow
        End Get
        Set(ByVal Value As Boolean)
            mFromGroupCashFlow = Value
        End Set
    End Property

    Public Property FromGroupFundFlow() As Boolean Implements IParamDayBook.FromGroupFundFlow
        Get
            Return mFromGroupFundFlow
        End Get
        Set(ByVal Value As Boolean)
            mFromGroupFundFlow = Value
        End Set
    End Property

    Public Property FromDayBook() As Boolean Implements IParamDayBook.FromDayBook
        Get
            Return mFromDayBook
        End Get
        Set(ByVal Value As Boolean)
            mFromDayBook = Value
        End Set
    End Property

    Public Property FromCCBreakUp() As Boolean Implements IParamDayBook.FromCCBreakUp
        Get
            Return mFromCCBreakUp
        End Get
        Set(ByVal Value As Boolean)
            mFromCCBreakUp = Value
        End Set
    End Property

    Public Property FromSalesPurcOrder() As Boolean Implements IParamDayBook.FromSalesPurcOrder
        Get
            Return mFromSalesPurcOrder
        End Get
        Set(ByVal Value As Boolean)
            mFromSalesPurcOrder = Value
        End Set
    End Property

    Public Property ShowNarration() As Boolean Implements IParamDayBook.ShowNarration
        Get
            Return mShowNarration
        End Get
        Set(ByVal Value As Boolean)
            mShowNarration = Value
        End Set
    End Property

    Public Property ShowBillwiseDetail() As Boolean Implements IParamDayBook.ShowBillwiseDetail
        Get
            Return mShowBillwiseDetail
        End Get
        Set(ByVal Value As Boolean)
            mShowBillwiseDetail = Value
        End Set
    End Property

    Public Property ShowCostCentreDetail() As Boolean Implements IParamDayBook.ShowCostCentreDetail
        Get
            Return mShowCostCentreDetail
        End Get
        Set(ByVal Value As Boolean)
            mShowCostCentreDetail = Value
        End Set
    End Property

    Public Property ShowInventoryDetail() As Boolean Implements IParamDayBook.ShowInventoryDetail
        Get
            Return mShowInventoryDetail
        End Get
        Set(ByVal Value As Boolean)
            mShowInventoryDetail = Value
        End Set
    End Property

    Public Property ShowEnteredAlteredBy() As Boolean Implements IParamDayBook.ShowEnteredAlteredBy
        Get
            Return mShowEnteredAlteredBy
        End Get
        Set(ByVal Value As Boolean)
            mShowEnteredAlteredBy = Value
        End Set
    End Property

    Public Property ShowDescription() As Boolean Implements IParamDayBook.ShowDescription
        Get
            Return mShowDescription
        End Get
        Set(ByVal Value As Boolean)
            mShowDescription = Value
        End Set
    End Property

    Public Property ShowForex() As Boolean Implements IParamDayBook.ShowForex
        Get
            Return mShowForex
        End Get
        Set(ByVal Value As Boolean)
            mShowForex = Value
        End Set
    End Property

    Public Property ShowColumnar() As Boolean Implements IParamDayBook.ShowColumnar
        Get
            Return mShowColumnar
        End Get
        Set(ByVal Value As Boolean)
            mShowColumnar = Value
        End Set
    End Property

    Public Property ShowExtract() As Boolean Implements IParamDayBook.ShowExtract
        Get
            Return mShowExtract
        End Get
        Set(ByVal Value As Boolean)
            mShowExtract = Value
        End Set
    End Property

    Public Property VoucherEntryType() As Integer Implements IParamDayBook.VoucherEntryType
        Get
            Return mVoucherEntryType
        End Get
        Set(ByVal Value As Integer)
            mVoucherEntryType = Value
        End Set
    End Property

    Public Property SortingMethod() As Integer Implements IParamDayBook.SortingMethod
        Get
            Return mSortingMethod
        End Get
        Set(ByVal Value As Integer)
            mSortingMethod = Value
        End Set
    End Property

    Public Property AppearenceOfName() As Integer Implements IParamDayBook.AppearenceOfName
        Get
            Return mAppearenceOfName
        End Get
        Set(ByVal Value As Integer)
            mAppearenceOfName = Value
        End Set
    End Property

    Public Property IsOptionalVoucher() As Boolean Implements IParamDayBook.IsOptionalVoucher
        Get
            Return mIsOptionalVoucher
        End Get
        Set(ByVal Value As Boolean)
            mIsOptionalVoucher = Value
        End Set
    End Property

    Public Property IsPostDatedVoucher() As Boolean Implements IParamDayBook.IsPostDatedVoucher
        Get
            Return mIsPostDatedVoucher
        End Get
        Set(ByVal Value As Boolean)
            mIsPostDatedVoucher = Value
        End Set
    End Property

    Public Property IsGroupCashFlowCr() As Boolean Implements IParamDayBook.IsGroupCashFlowCr
        Get
            Return mIsGroupCashFlowCr
        End Get
        Set(ByVal Value As Boolean)
            mIsGroupCashFlowCr = Value
        End Set
    End Property

    Public Property IsGroupCashFlowDr() As Boolean Implements IParamDayBook.IsGroupCashFlowDr
        Get
            Return mIsGroupCashFlowDr
        End Get
        Set(ByVal Value As Boolean)
            mIsGroupCashFlowDr = Value
        End Set
    End Property

    Public Property IsLedgerWise() As Boolean Implements IParamDayBook.IsLedgerWise
        Get
            Return mIsLedgerWise
        End Get
        Set(ByVal Value As Boolean)
            mIsLedgerWise = Value
        End Set
    End Property

    Public Property IsGroupWise() As Boolean Implements IParamDayBook.IsGroupWise
        Get
            Return mIsGroupWise
        End Get
        Set(ByVal Value As Boolean)
            mIsGroupWise = Value
        End Set
    End Property

    Public Property FromJobWorkAnalysis() As Boolean Implements IParamDayBook.FromJobWorkAnalysis
        Get
            Return Me.mFromJobWorkAnalysis
        End Get
        Set(ByVal Value As Boolean)
            Me.mFromJobWorkAnalysis = Value
        End Set
    End Property

    Public Property ReconciledVouchers() As Boolean Implements IParamDayBook.ReconciledVouchers
        Get
            Return mReconciledVouchers
        End Get
        Set(ByVal Value As Boolean)
            mReconciledVouchers = Value
        End Set
    End Property

    ''' <summary>
    ''' Not cleared by Reset because its type is Date. A caller that reuses the object must reassign
    ''' it.
    ''' </summary>
    Public Property ReconcileDate() As Date Implements IParamDayBook.ReconcileDate
        Get
            Return mReconcileDate
        End Get
        Set(ByVal Value As Date)
            mReconcileDate = Value
        End Set
    End Property

    Public Property VoucherType() As String Implements IParamDayBook.VoucherType
        Get
            Return mVoucherType
        End Get
        Set(ByVal Value As String)
            mVoucherType = Value
        End Set
    End Property

    Public Property VoucherTypeName() As String Implements IParamDayBook.VoucherTypeName
        Get
            Return mVoucherTypeName
        End Get
        Set(ByVal Value As String)
            mVoucherTypeName = Value
        End Set
    End Property

    Public Property VoucherTypeID() As Integer Implements IParamDayBook.VoucherTypeID
        Get
            Return mVoucherTypeID
        End Get
        Set(ByVal Value As Integer)
            mVoucherTypeID = Value
        End Set
    End Property

    Public Property ShowClearVouchers() As Boolean Implements IParamDayBook.ShowClearVouchers
        Get
            Return mShowClearVouchers
        End Get
        Set(ByVal Value As Boolean)
            mShowClearVouchers = Value
        End Set
    End Property

    Public Property VouchersID() As String Implements IParamDayBook.VouchersID
        Get
            Return mVouchersID
        End Get
        Set(ByVal Value As String)
            mVouchersID = Value
        End Set
    End Property

    Public Property TypeOfEntriesToShow() As TypeOfEntries Implements IParamDayBook.TypeOfEntriesToShow
        Get
            Return Me.mTypeOfEntriesToShow
        End Get
        Set(ByVal Value As TypeOfEntries)
            Me.mTypeOfEntriesToShow = Value
        End Set
    End Property

    Public Property ShowOpeningBalance() As Boolean Implements IParamDayBook.ShowOpeningBalance
        Get
            Return Me.mShowOpeningBalance
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowOpeningBalance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Clears this object in place through reflection instead of naming each property. Any new
    ''' String, integer or Boolean property is therefore picked up without changing this method.
    ''' </summary>
    Public Overrides Sub Reset()
        Dim prop As PropertyInfo
        ' The numeric binding flags decide which properties come back, including whether those
        ' inherited from ReportOptionsBase are visited. Changing the number changes what gets
        ' cleared.
        Dim props() As PropertyInfo = Me.GetType().GetProperties(&H37)
        Dim defaultValue As Object
        Dim DoNotSave As DoNotClone
        For Each prop In props
            ' A property marked DoNotClone is skipped only when that attribute's DoNotSave is
            ' True. Only the first such attribute is inspected, and a mark with DoNotSave False is
            ' still cleared.
            Dim attrs() As Object = prop.GetCustomAttributes(GetType(DoNotClone), False)
            If attrs.Length > 0 Then
                DoNotSave = CType(attrs(0), DoNotClone)
                If DoNotSave.DoNotSave Then Continue For
            End If
            ' Matching uses the lower-cased full type name, so System.String becomes
            ' "system.string". Date reports system.datetime and Object reports system.object.
            ' Those types, and every enum, fall to Case Else and keep their values; for example
            ' MethodOfBalancing, ReconcileDate and FromDate are left as they were.
            Select Case LCase(prop.PropertyType.ToString)
                Case "system.string"
                    ' Strings become empty rather than Nothing. After Reset, VoucherType,
                    ' VouchersID and Transactions read "".
                    defaultValue = ""
                Case "system.int16", "system.int32", "system.int64"
                    ' Integer IDs and codes such as LedgerCriteriaID, CostCentreID, SortingMethod
                    ' and VoucherTypeID end up 0 here.
                    defaultValue = 0
                Case "system.boolean"
                    ' Every Boolean flag, including ShowLineBalance and the auto-implemented
                    ' Reconcilie, becomes False.
                    defaultValue = False
                Case "system.byte"
                    defaultValue = tStr
                Case Else
                    Continue For
            End Select
            ' Writes through the property setter, not the field. A setter that did more than store
            ' its value would run that extra work here.
            prop.SetValue(Me, defaultValue, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Declared after Reset but still cleared by it, because reflection finds properties regardless
    ''' of where they appear in the class.
    ''' </summary>
    Public Property ShowLineBalance() As Boolean Implements IParamDayBook.ShowLineBalance
        Get
            Return mShowLineBalance
        End Get
        Set(ByVal value As Boolean)
            mShowLineBalance = value
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented and typed Object, so any value can be stored and nothing converts or checks
    ''' it. Reset skips these four, since their type name is system.object.
    ''' </summary>
    Public Property ClassID As Object
    Public Property CustomPeriodID As Object
    Public Property DayBookAccKey As Object
    Public Property DefCurrency As Object
    ''' <summary>The first day of the day book's period: the options' StartDate.</summary>
    Public Property FromDate As Object
        Get
            ' Returns the inherited StartDate as an Object. Nothing is copied into a separate
            ' field, so FromDate and StartDate always agree.
            Return StartDate
        End Get
        Set(ByVal value As Object)
            ' CDate accepts a Date or a string it can convert, using the current culture for
            ' strings. It throws InvalidCastException for anything else. It turns Nothing into
            ' Date's default value, so assigning Nothing moves StartDate to that default rather
            ' than clearing it.
            StartDate = CDate(value)
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented with its own hidden field, independent of ReconciledVouchers. Setting one
    ''' leaves the other unchanged; Reset sets this one to False.
    ''' </summary>
    Public Property Reconcilie As Boolean
    ''' <summary>The last day of the day book's period: the options' EndDate.</summary>
    Public Property ToDate As Object
        Get
            ' Mirrors FromDate: reads straight from the inherited EndDate, so the two never drift
            ' apart.
            Return EndDate
        End Get
        Set(ByVal value As Object)
            ' Same CDate conversion as FromDate: it throws on unconvertible values and turns
            ' Nothing into Date's default value.
            EndDate = CDate(value)
        End Set
    End Property
    ''' <summary>
    ''' Despite their s and str prefixes, these properties are typed Object, so Reset skips them and
    ''' they keep their values.
    ''' </summary>
    Public Property sWindowID As Object
    Public Property strCostCenterID As Object
    Public Property strHorFromDate As Object
    ''' <summary>
    ''' Unlike its Object-typed neighbours, this property and strLedgerID are declared String, so
    ''' Reset sets both to "".
    ''' </summary>
    Public Property strHorReportName As String
    Public Property strHorToDate As Object
    Public Property strLedgerID As String
    ''' <summary>
    ''' The XML-named properties hold whatever object is assigned. No parsing or validation happens
    ''' here.
    ''' </summary>
    Public Property strLedgerXML As Object
    Public Property strTransFilterXml As Object
    ''' <summary>
    ''' Independent of WindowID and sWindowID; each of the three keeps its own value.
    ''' </summary>
    Public Property strWindowID As Object
End Class
