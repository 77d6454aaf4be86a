Imports CipCrypt
<Serializable()> _
Partial Public Class VoucherPrefix : Inherits BaseChildEntity : Implements IVoucherPrefix
#Region "Constructors"
    Public Sub New(ByVal _view As VoucherPrefixView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    ''' <summary>
    '''  Create new voucher prefix
    ''' </summary>
    ''' <param name="_view"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal _view As VoucherPrefixView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the owner View in MetaData
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property View() As IVoucherPrefixView Implements IVoucherPrefix.View
        Get
            Return CType(MyBase.View, VoucherPrefixView)
        End Get
    End Property
    Public Property Particulars() As String Implements IVoucherPrefix.Particulars
        Get
            ' Read through StringEx.SafeString, while RestartFrom below returns the raw cell.
            Return StringEx.SafeString(mData(colBaseMetaData, View.Particulars))
        End Get
        Set(ByVal Value As String)
            SetValueToCell(colBaseMetaData, View.Particulars, Value)
        End Set
    End Property
    Public Property RestartFrom() As Date Implements IVoucherPrefix.RestartFrom
        Get
            ' The cell is converted implicitly to Date, so it must hold a value that converts to a
            ' date. A DBNull cell does not convert.
            Return mData(colBaseMetaData, View.RestartFrom)
        End Get
        Set(ByVal Value As Date)
            SetValueToCell(colBaseMetaData, View.RestartFrom, Value)
        End Set
    End Property
#End Region

#Region "Public Member Functions"
    ''' <summary>
    ''' Saves the Voucher prefix to delegatedata
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Save(ByVal Id As Integer)
        ' InternalSave must run before MyBase.Save. It writes the row through the view and sets
        ' PrefixID to the returned key, which the base save then receives. Both calls share one
        ' transaction, and any exception is passed to DBRollback.
        DBStart()
        Try
            InternalSave(Id)
            MyBase.Save(PrefixID)
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Determines if a Voucher prefix entity is valid, ready for save into 
    ''' delegatedata 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        ' AndAlso runs the base checks only after InternalIsValid returns True.
        Return (InternalIsValid() AndAlso MyBase.IsValid)
    End Function
#End Region

#Region "Private Member Functions"
    ''' <summary>The record's key as its last save returned it.</summary>
    Private PrefixID As Integer

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Dim cSQL As String
        ' The view's write returns the saved record's key as a string. An empty string means no key came
        ' back, so PrefixID keeps its old value and False is returned.
        mView.UpdateBaseView(Me) : cSQL = If(PrimaryKey > 0, CStr(PrimaryKey), "")

        If cSQL <> "" Then
            PrefixID = cSQL
            Return True
        End If
        Return False

    End Function
    ''' <summary>
    ''' Checks whether all properties of the Voucher Prefix are valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InternalIsValid() As Boolean
        Exit Function
    End Function
#End Region

#Region "Protected Member Functions"
    Protected Overrides Function GetView() As IBaseView
        Return m_View
    End Function
#End Region

#Region "Operations"
    Public Overrides Function GetXML() As String
        Return ""
    End Function
#End Region
End Class

<Serializable()> _
Partial Public Class VoucherPrefixView : Inherits BaseChildView : Implements IVoucherPrefixView

#Region "Constructors"
    ''' <summary>
    ''' Owner VoucherType constructor is used when created as PropertyView of VoucherType
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherTypes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherPrefix", "PrefixID")
    End Sub

    ''' <summary>
    ''' Owner VoucherType constructor is used when created as PropertyView of VoucherType
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherTypes)
        MyBase.New(owner, "VoucherPrefix", "PrefixID")
    End Sub
    ''' <summary>
    ''' Standard constructor is used for dynamically instantiating DelegateView 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New(Nothing, "VoucherPrefix", "PrefixID")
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
            ' VTypeID ties each prefix row to its voucher type.
            Return "VTypeID"
        End Get
    End Property
#End Region

#Region "Public Member Functions"

    ''' <summary>
    ''' This function is used only to convert IBaseEntity into respective Entity. 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New VoucherPrefix(Me, row)
    End Function

    Protected Overrides Function GetViewQuery() As String
        Return MyBase.GetViewQuery()
    End Function
#End Region
#Region " Column names "
    Public ReadOnly Property Particulars() As String Implements IVoucherPrefixView.Particulars
        Get
            Return "Particulars"
        End Get
    End Property

    Public ReadOnly Property RestartFrom() As String Implements IVoucherPrefixView.RestartFrom
        Get
            Return "RestartFrom"
        End Get
    End Property

#End Region

End Class
