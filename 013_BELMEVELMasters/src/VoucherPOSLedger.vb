Imports CipCrypt
<Serializable()> _
Partial Public Class VoucherPOSLedger : Inherits BaseChildEntity : Implements IVoucherPOSLedger
#Region "Constructors"
    Public Sub New(ByVal _view As VoucherPOSLedgerView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As VoucherPOSLedgerView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Properties"
    Public Shadows ReadOnly Property View() As IVoucherPOSLedgerView Implements IVoucherPOSLedger.View
        Get
            Return CType(MyBase.View, VoucherPOSLedgerView)
        End Get
    End Property
    Public Property IsDefault() As Boolean Implements IVoucherPOSLedger.IsDefault
        Get
            Return mData(colBaseMetaData, View.IsDefault)
        End Get
        Set(ByVal value As Boolean)
            SetValueToCell(colBaseMetaData, View.IsDefault, value)
        End Set
    End Property
    Public Property Ledger() As ILedger Implements IVoucherPOSLedger.Ledger
        Get
            ' A ZERO_VALUE ledger id means no ledger is set, and the getter then returns Nothing.
            ' Otherwise the ledger is looked up by id in the ledger table.
            If mData(colBaseMetaData, View.LedgerID) <> ZERO_VALUE Then
                Return CType(New LedgerView().GetByPrimaryKey(mData(colBaseMetaData, View.LedgerID)), ILedger)
            End If
        End Get
        Set(ByVal value As ILedger)
            SetValueToCell(colBaseMetaData, View.LedgerID, value)
        End Set
    End Property
    Public Property Percentage() As Decimal Implements IVoucherPOSLedger.Percentage
        Get
            Return mData(colBaseMetaData, View.Percentage)
        End Get
        Set(ByVal value As Decimal)
            SetValueToCell(colBaseMetaData, View.Percentage, value)
        End Set
    End Property
    Public Property RoundingLimit() As Decimal Implements IVoucherPOSLedger.RoundingLimit
        Get
            Return mData(colBaseMetaData, View.RoundingLimit)
        End Get
        Set(ByVal Value As Decimal)
            SetValueToCell(colBaseMetaData, View.RoundingLimit, Value)
        End Set
    End Property
    Public Property RoundingMethods() As eRoundingMethods Implements IVoucherPOSLedger.RoundingMethods
        Get
            Return mData(colBaseMetaData, View.RoundingMethod)
        End Get
        Set(ByVal Value As eRoundingMethods)
            SetValueToCell(colBaseMetaData, View.RoundingMethod, Value)
        End Set
    End Property
    Public Property TypeOfLedger() As eTypeOfLedger Implements IVoucherPOSLedger.TypeOfLedger
        Get
            Return mData(colBaseMetaData, View.TypeOfLedger)
        End Get
        Set(ByVal Value As eTypeOfLedger)
            SetValueToCell(colBaseMetaData, View.TypeOfLedger, Value)
        End Set
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Save a Voucher POS Ledger into delegate data
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Save(ByVal Id As Integer)
        ' InternalSave runs first and stores the key returned by the view's write in POSLedgerID, and
        ' MyBase.Save receives POSLedgerID. One transaction covers both calls, and any exception
        ' goes to DBRollback.
        DBStart()
        Try
            InternalSave(Id)
            MyBase.Save(POSLedgerID)
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub
    Public Overrides Function IsValid() As Boolean
        Return (InternalIsValid() AndAlso MyBase.IsValid)
    End Function
    ''' <summary>The record's key as its last save returned it.</summary>
    Private POSLedgerID As Integer

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Dim cSQL As String
        ' An empty string means no key came back. POSLedgerID then keeps its old value and False
        ' is returned.
        mView.UpdateBaseView(Me) : cSQL = If(PrimaryKey > 0, CStr(PrimaryKey), "")
        If cSQL <> "" Then
            POSLedgerID = cSQL
            Return True
        End If
        Return False

    End Function
    ''' <summary>
    ''' There are no entity-level checks here, so IsValid depends only on the base checks.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
#End Region

#Region "Protected Functions"
    Protected Overrides Function GetView() As IBaseView
        Return m_View
    End Function

#Region "Operations"
    Public Overrides Function GetXML() As String
        Return ""
    End Function
#End Region
#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
''' <summary>
''' This is the view of the POS ledgers of one voucher type. Each row becomes a VoucherPOSLedger.
''' </summary>
<Serializable()> _
Public Class VoucherPOSLedgerView : Inherits BaseChildView : Implements IVoucherPOSLedgerView
#Region "Constructors"
    ''' <summary>
    ''' VoucherType Owner is being passed to its Delegate as it is being called
    ''' as a PropertyView of VoucherType
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherTypes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherPOSLedger", "POSLedgerID")
    End Sub
    Public Sub New(ByVal owner As VoucherTypes)
        MyBase.New(owner, "VoucherPOSLedger", "POSLedgerID")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "VoucherPOSLedger", "POSLedgerID")
        ' With no owner there are no rows to load, so the view is marked as loaded at once.
        IsLoaded = True
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the field in the DelegateView of the owner.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' VTypeID ties each POS ledger row to its voucher type.
            Return "VTypeID"
        End Get
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' This function is used only to convert IBaseEntity into respective Entity. 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New VoucherPOSLedger(Me, row)
    End Function
#End Region
#Region " Column names "
    Public ReadOnly Property IsDefault() As String Implements IVoucherPOSLedgerView.IsDefault
        Get
            Return "IsDefault"
        End Get
    End Property

    Public ReadOnly Property LedgerID() As String Implements IVoucherPOSLedgerView.LedgerID
        Get
            Return "LedgerID"
        End Get
    End Property

    Public ReadOnly Property Percentage() As String Implements IVoucherPOSLedgerView.Percentage
        Get
            Return "Percentage"
        End Get
    End Property

    Public ReadOnly Property RoundingLimit() As String Implements IVoucherPOSLedgerView.RoundingLimit
        Get
            Return "RoundingLimit"
        End Get
    End Property

    Public ReadOnly Property RoundingMethod() As String Implements IVoucherPOSLedgerView.RoundingMethod
        Get
            Return "RoundingMethod"
        End Get
    End Property

    Public ReadOnly Property TypeOfLedger() As String Implements IVoucherPOSLedgerView.TypeOfLedger
        Get
            Return "TypeOfLedger"
        End Get
    End Property

#End Region

End Class
