' Holds one commission allocation carrying a voucher GUID string, an amount, a forex amount, a
' conversion rate and a currency ID. Unlike its sibling entities, every property here is a plain
' field wrapper. Setters assign without an equality check and never call SetLoadedProperty, so
' nothing in this class records which values changed.
Imports System.Xml.XPath
Imports BELMEVEL

<Serializable()> _
Public Class CommissionSalesVouchersAllocation : Inherits BaseChildEntity : Implements ICommissionSalesVouchersAllocation

    Private mAmount As Decimal
    Private mVouchersGUID As String
    ''' <summary>
    ''' No default tag is given here, so the parameterless constructor leaves it Nothing.
    ''' </summary>
    Private mTagName As String
    Private mCurrencyID As Integer
    'Related to country changes
    Private mForexAmount As Decimal
    Private mConversionRate As Decimal

#Region "Constructor"
    Public Sub New()

    End Sub
    Public Sub New(ByVal tagName As String)
        mTagName = tagName
    End Sub
#End Region

#Region "Properties"
    Public Property Amount As Decimal Implements ICommissionSalesVouchersAllocation.Amount
        Get
            Return mAmount
        End Get
        Set(value As Decimal)
            mAmount = value
        End Set
    End Property
    Public Property VouchersGUID As String Implements ICommissionSalesVouchersAllocation.VouchersGUID
        Get
            Return mVouchersGUID
        End Get
        Set(value As String)
            ' Stored as given with no format check, so any string, including Nothing, is accepted.
            mVouchersGUID = value
        End Set
    End Property

    Public Property CurrencyID As Integer Implements ICommissionSalesVouchersAllocation.CurrencyID
        Get
            Return mCurrencyID
        End Get
        Set(value As Integer)
            mCurrencyID = value
        End Set
    End Property

    'Related to country changes
    Public Property ForexAmount As Decimal Implements ICommissionSalesVouchersAllocation.ForexAmount
        Get
            Return mForexAmount
        End Get
        Set(value As Decimal)
            ' ForexAmount, Amount and ConversionRate are kept independently; setting one does not
            ' recompute the others.
            mForexAmount = value
        End Set
    End Property
    'Related to country changes
    Public Property ConversionRate As Decimal Implements ICommissionSalesVouchersAllocation.ConversionRate
        Get
            Return mConversionRate
        End Get
        Set(value As Decimal)
            mConversionRate = value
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
    Friend Sub InternalSave(ByVal BillID As Integer, ByVal VouchersID As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean
        Return False
    End Function

    Private Function SaveToCommissionSalesVouchersDetail(ByVal BillID As Integer, ByVal VouchersID As Integer) As Integer

    End Function

    'Related to country changes
    Private Function InternalIsValid() As Boolean
    End Function

#Region "SQL Methods"

    Friend Function GetSQL() As String

    End Function

    Private Function SaveToCommissionSalesVouchersDetailInSQL() As String

    End Function

#End Region

#Region "Equal To Operator"
    Public Shared Operator =(ByVal V1 As CommissionSalesVouchersAllocation, ByVal V2 As CommissionSalesVouchersAllocation) As Boolean
    End Operator
    Public Shared Operator <>(ByVal V1 As CommissionSalesVouchersAllocation, ByVal V2 As CommissionSalesVouchersAllocation) As Boolean
    End Operator
#End Region

End Class
