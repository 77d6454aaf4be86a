' A child view of voucher types that has no table, key, owner field, query or row-to-entity
' mapping: each constructor passes Nothing for table and key, and each override returns Nothing.
' Its three column-name properties return fixed strings that callers use to address
' restart-numbering columns by name.
Imports TPPIAPI.BusinessLogic.Masters

<Serializable()> _
Public Class VoucherRestartNumberingView
    Inherits BaseChildView
    Implements IVoucherRestartNumberingView

#Region "Constructor"

    Public Sub New(ByVal owner As VoucherTypes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As VoucherTypes)
        MyBase.New(owner, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Unlike the other two constructors, this one leaves the owner as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region

#Region "Properties"

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return Nothing
        End Get
    End Property

#End Region

#Region "Methods Overridden"

    ''' <summary>
    ''' No entity is built here: Nothing is returned for every row.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return Nothing
    End Function

    Protected Overrides Function GetViewQuery() As String
        Return Nothing
    End Function
#End Region

#Region " Column names "
    ''' <summary>
    ''' Each column property returns the literal name matching the property, so callers need not
    ''' hard-code these strings.
    ''' </summary>
    Public ReadOnly Property Particulars() As String Implements IVoucherRestartNumberingView.Particulars
        Get
            Return "Particulars"
        End Get
    End Property

    Public ReadOnly Property RestartFrom() As String Implements IVoucherRestartNumberingView.RestartFrom
        Get
            Return "RestartFrom"
        End Get
    End Property

    Public ReadOnly Property StartingNo() As String Implements IVoucherRestartNumberingView.StartingNo
        Get
            Return "StartingNo"
        End Get
    End Property

#End Region

End Class
