''' <summary>
''' Declares an attribute, allowed only on properties and fields, that carries a set of named
''' settings: text values such as a data type, default value, custom constraints, a
''' materialized-view alias and read-only values for insert and update, a Length number, and many
''' Boolean flags. It only holds values; each property reads and writes its own private field, with
''' no checks and no links between settings. Because the only constructor takes no arguments,
''' settings are given as named arguments in attribute syntax. A setting never given reads as False,
''' 0 or Nothing.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)> _
Public Class FieldAttribute
    Inherits Attribute

    Private m_aliasInMaterializedView As String
    Private m_canBeNegative As Boolean
    Private m_customConstraints As String
    Private m_dbDataType As String
    Private m_defaultValue As String
    Private m_isAllowedReadOnReference As Boolean
    Private m_isFinancialAccount As Boolean
    Private m_isForEntityMove As Boolean
    Private m_isForMultiRetrieveFilter As Boolean
    Private m_isGuid As Boolean
    Private m_isNotNull As Boolean
    Private m_isOffsetAccount As Boolean
    Private m_isOnDeleteCascade As Boolean
    Private m_isPaymentAccount As Boolean
    Private m_isPayToAccount As Boolean
    Private m_isPrimaryKey As Boolean
    Private m_isReadOnlyField As Boolean
    Private m_isSystemSetField As Boolean
    Private m_isTaxGroup As Boolean
    Private m_isTransactionExemptField As Boolean
    Private m_isUnique As Boolean
    Private m_length As Integer
    Private m_readOnlyFieldValueForInsert As String
    Private m_readOnlyFieldValueForUpdate As String

    Public Sub New()
    End Sub

    Public Property AliasInMaterializedView() As String
        Get
            Return m_aliasInMaterializedView
        End Get
        Set(ByVal value As String)
            m_aliasInMaterializedView = value
        End Set
    End Property

    Public Property CanBeNegative() As Boolean
        Get
            Return m_canBeNegative
        End Get
        Set(ByVal value As Boolean)
            m_canBeNegative = value
        End Set
    End Property

    Public Property CustomConstraints() As String
        Get
            Return m_customConstraints
        End Get
        Set(ByVal value As String)
            m_customConstraints = value
        End Set
    End Property

    Public Property DBDataType() As String
        Get
            Return m_dbDataType
        End Get
        Set(ByVal value As String)
            m_dbDataType = value
        End Set
    End Property

    Public Property DefaultValue() As String
        Get
            Return m_defaultValue
        End Get
        Set(ByVal value As String)
            m_defaultValue = value
        End Set
    End Property

    Public Property IsAllowedReadOnReference() As Boolean
        Get
            Return m_isAllowedReadOnReference
        End Get
        Set(ByVal value As Boolean)
            m_isAllowedReadOnReference = value
        End Set
    End Property

    Public Property IsFinancialAccount() As Boolean
        Get
            Return m_isFinancialAccount
        End Get
        Set(ByVal value As Boolean)
            m_isFinancialAccount = value
        End Set
    End Property

    Public Property IsForEntityMove() As Boolean
        Get
            Return m_isForEntityMove
        End Get
        Set(ByVal value As Boolean)
            m_isForEntityMove = value
        End Set
    End Property

    Public Property IsForMultiRetrieveFilter() As Boolean
        Get
            Return m_isForMultiRetrieveFilter
        End Get
        Set(ByVal value As Boolean)
            m_isForMultiRetrieveFilter = value
        End Set
    End Property

    Public Property IsGuid() As Boolean
        Get
            Return m_isGuid
        End Get
        Set(ByVal value As Boolean)
            m_isGuid = value
        End Set
    End Property

    Public Property IsNotNull() As Boolean
        Get
            Return m_isNotNull
        End Get
        Set(ByVal value As Boolean)
            m_isNotNull = value
        End Set
    End Property

    Public Property IsOffsetAccount() As Boolean
        Get
            Return m_isOffsetAccount
        End Get
        Set(ByVal value As Boolean)
            m_isOffsetAccount = value
        End Set
    End Property

    Public Property IsOnDeleteCascade() As Boolean
        Get
            Return m_isOnDeleteCascade
        End Get
        Set(ByVal value As Boolean)
            m_isOnDeleteCascade = value
        End Set
    End Property

    Public Property IsPaymentAccount() As Boolean
        Get
            Return m_isPaymentAccount
        End Get
        Set(ByVal value As Boolean)
            m_isPaymentAccount = value
        End Set
    End Property

    Public Property IsPayToAccount() As Boolean
        Get
            Return m_isPayToAccount
        End Get
        Set(ByVal value As Boolean)
            m_isPayToAccount = value
        End Set
    End Property

    Public Property IsPrimaryKey() As Boolean
        Get
            Return m_isPrimaryKey
        End Get
        Set(ByVal value As Boolean)
            m_isPrimaryKey = value
        End Set
    End Property

    Public Property IsReadOnlyField() As Boolean
        Get
            Return m_isReadOnlyField
        End Get
        Set(ByVal value As Boolean)
            m_isReadOnlyField = value
        End Set
    End Property

    Public Property IsSystemSetField() As Boolean
        Get
            Return m_isSystemSetField
        End Get
        Set(ByVal value As Boolean)
            m_isSystemSetField = value
        End Set
    End Property

    Public Property IsTaxGroup() As Boolean
        Get
            Return m_isTaxGroup
        End Get
        Set(ByVal value As Boolean)
            m_isTaxGroup = value
        End Set
    End Property

    Public Property IsTransactionExemptField() As Boolean
        Get
            Return m_isTransactionExemptField
        End Get
        Set(ByVal value As Boolean)
            m_isTransactionExemptField = value
        End Set
    End Property

    Public Property IsUnique() As Boolean
        Get
            Return m_isUnique
        End Get
        Set(ByVal value As Boolean)
            m_isUnique = value
        End Set
    End Property

    Public Property Length() As Integer
        Get
            Return m_length
        End Get
        Set(ByVal value As Integer)
            m_length = value
        End Set
    End Property

    Public Property ReadOnlyFieldValueForInsert() As String
        Get
            Return m_readOnlyFieldValueForInsert
        End Get
        Set(ByVal value As String)
            m_readOnlyFieldValueForInsert = value
        End Set
    End Property

    Public Property ReadOnlyFieldValueForUpdate() As String
        Get
            Return m_readOnlyFieldValueForUpdate
        End Get
        Set(ByVal value As String)
            m_readOnlyFieldValueForUpdate = value
        End Set
    End Property
End Class
