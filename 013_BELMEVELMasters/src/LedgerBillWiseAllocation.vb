' Wraps one bill-wise allocation row of a ledger as an ILedgerBillWiseAllocation. It maps amount,
' dates, credit side, bill reference and foreign-currency fields onto columns, and some columns
' are exposed through two differently typed properties. The view supplies shared state: IsValid
' copies the view's ChildCredit flag into the row's IsCredit column. The interest details of every
' allocation come from the view's single, lazily built LedgerInterestDetailView.
' CreateInterestDetailsRow makes a new interest detail entity backed by a fresh row from that
' shared view's table.
Imports System.Data.SqlClient
Imports BELMEVEL.Interface

''' <summary>
''' Summary for LedgerBillWiseAllocation
''' </summary>
<Serializable()> _
Public Class LedgerBillWiseAllocation
    Inherits BaseChildEntity
    Implements ILedgerBillWiseAllocation

#Region "Variables"

#End Region

#Region "Constructors"

    Public Sub New(ByVal _view As LedgerBillWiseAllocationView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As LedgerBillWiseAllocationView)
        MyBase.New(_view)
    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Shadows the base View with a DirectCast, so a base view that doesn't implement
    ''' ILedgerBillWiseAllocationView throws InvalidCastException here; every View use below depends
    ''' on this cast.
    ''' </summary>
    Public ReadOnly Shadows Property View() As ILedgerBillWiseAllocationView Implements ILedgerBillWiseAllocation.View
        Get
            Return DirectCast(MyBase.View, ILedgerBillWiseAllocationView)
        End Get
    End Property
    Public Property Amount() As Decimal Implements ILedgerBillWiseAllocation.Amount
        Get
            ' If the indexer yields DBNull, CDec throws; the same holds for the other
            ' C-conversions in these getters.
            Return CDec(Me("Amount"))
        End Get
        Set(ByVal Value As Decimal)
            Me("Amount") = Value
        End Set
    End Property

    Public Property BillDate() As Date Implements ILedgerBillWiseAllocation.BillDate
        Get
            Return CDate(Me("BillDate"))
        End Get
        Set(ByVal Value As Date)
            Me("BillDate") = Value
        End Set
    End Property

    Public Property CreditPeriod() As Date Implements ILedgerBillWiseAllocation.CreditPeriod
        Get
            ' Reads CreditPeriod as a Date, but CreditPeriodString writes the same column from
            ' text, so text that CDate can't parse makes this getter throw.
            Return CDate(Me("CreditPeriod"))
        End Get
        Set(ByVal Value As Date)
            Me("CreditPeriod") = Value
        End Set
    End Property

    Public Property CreditPeriodString() As String Implements ILedgerBillWiseAllocation.CreditPeriodString
        Get
            ' Shares the CreditPeriod column with the Date property; CStr renders a stored date as
            ' text.
            Return CStr(Me("CreditPeriod"))
        End Get
        Set(ByVal Value As String)
            Me("CreditPeriod") = Value
        End Set
    End Property

    Public Property Credit() As Boolean Implements ILedgerBillWiseAllocation.Credit
        Get
            ' Reads IsCredit, which InternalIsValid overwrites from the view's ChildCredit, so a
            ' value set here lasts only until IsValid runs.
            Return CBool(Me("IsCredit"))
        End Get
        Set(ByVal Value As Boolean)
            Me("IsCredit") = Value
        End Set
    End Property

    Public Property Name() As String Implements ILedgerBillWiseAllocation.Name
        Get
            ' The allocation's name is stored in the bill reference column BillRefNo.
            Return Me("BillRefNo")
        End Get
        Set(ByVal Value As String)
            Me("BillRefNo") = Value
        End Set
    End Property

    Public ReadOnly Property LedgerID() As Integer Implements ILedgerBillWiseAllocation.LedgerID
        Get
            Return CInt(Me("LedgerID"))
        End Get
    End Property
    ''' <summary>
    ''' Amount in foreign currency if transaction was in that currency
    ''' </summary>
    Public Property ForexAmount() As Decimal Implements ILedgerBillWiseAllocation.ForexAmount
        Get
            Return CDec(Me("ForexAmount"))
        End Get
        Set(ByVal value As Decimal)
            Me("ForexAmount") = value
        End Set
    End Property
    Public Property ForExAmountString() As String Implements ILedgerBillWiseAllocation.ForExAmountString
        Get
            ' Shares the ForexAmount column with the Decimal ForexAmount property, so text stored
            ' here is parsed by that property's CDec when read.
            Return CStr(Me("ForexAmount"))
        End Get
        Set(ByVal value As String)
            Me("ForexAmount") = value
        End Set
    End Property

    ''' <summary>
    ''' If the currency used for this transaction has a non-one conversion rate from its base currency, this holds the value for that rate
    ''' </summary>
    Public Property ForExConversionRate() As Decimal Implements ILedgerBillWiseAllocation.ForExConversionRate
        Get
            ' Backed by the ForexRate column, not a column named after the property.
            Return CDec(Me("ForexRate"))
        End Get
        Set(ByVal value As Decimal)
            Me("ForexRate") = value
        End Set
    End Property

    ''' <summary>
    ''' The currency in which the transaction was recorded
    ''' </summary>
    Public Property ForExCurrency() As ICurrency Implements ILedgerBillWiseAllocation.ForExCurrency
        Get
            Dim objcurrency As ICurrency
            ' Each read builds a new ICurrency from the factory that holds only the stored name.
            ' Changes to the returned object don't reach the row, and no other currency field is
            ' loaded.
            objcurrency = ModelEntityFactory.CreateObject(Of ICurrency, Currency)()
            objcurrency.Name = Me("ForexCurrency")
            Return objcurrency
        End Get
        Set(ByVal value As ICurrency)
            ' Stores only the currency's Name; passing Nothing throws NullReferenceException.
            Me("ForexCurrency") = value.Name
        End Set
    End Property
#End Region

#Region "Private Member Functions"
    Public Function Contains(ByVal name As String) As Boolean Implements ILedgerBillWiseAllocation.Contains
        Return Me.InternalContains(name)
    End Function

    Protected Overrides Function GetView() As IBaseView
        ' Passes the shadowed, typed View to the base as its IBaseView.
        Return View
    End Function

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function
    Public Overrides Sub Save(ByVal parentId As Integer)

    End Sub
#End Region

    ''' <summary>
    ''' Returns true if the entity has already been defined
    ''' </summary>
    Protected Function InternalContains(ByVal name As String) As Boolean
    End Function

    ''' <summary>
    ''' Returns true if all data in the entity is valid
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        ' Copies the view-wide credit side into each allocation that is validated: ChildCredit
        ' True writes "1", otherwise "0". Validation then reports the row valid unconditionally.
        If View.ChildCredit Then
            Row("IsCredit") = "1"
        Else
            Row("IsCredit") = "0"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Saves the given entity after checking the validity of the data
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Private Function GetDueDate(ByVal str As String) As Boolean
        Dim fchar As Char = Char.Parse(Mid(Me.CreditPeriodString, 1, 1))
        Dim number As Integer = Integer.TryParse(fchar, number)
        Return True
    End Function

    Private Function ClearDateString(ByVal str As String) As String
        Return str
    End Function

    Public Function CreateInterestDetailsRow() As ILedgerInterestDetail Implements ILedgerBillWiseAllocation.CreateInterestDetailsRow
        ' Asks the factory for an ILedgerInterestDetail by name and casts the result to
        ' LedgerInterestDetail, so a factory result of another type throws here.
        Dim _InterestDetail As LedgerInterestDetail = CType(ModelEntityFactory.CreateEntity("ILedgerInterestDetail"), LedgerInterestDetail)
        Dim dRow As DataRow
        ' NewRow gives a row with the shared interest view's table schema but doesn't add it to
        ' that table, so the row stays detached until something adds it.
        dRow = InterestDetails.View.itsTable.NewRow
        _InterestDetail.Row = dRow
        _InterestDetail.View = InterestDetails.View
        Return _InterestDetail
    End Function

    Public ReadOnly Property InterestDetails() As ILedgerInterestDetailView Implements ILedgerBillWiseAllocation.InterestDetails
        Get
            ' All allocations of one view share this instance, which the view creates on first
            ' access.
            Return View.InterestDetails
        End Get
    End Property

    Public Overrides Function GetXML() As String
        ' Returns Nothing rather than an empty string.
        Return Nothing
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

End Class
