''' <summary>
''' The buying exchange rates (BuyingExchangeRate table, key BuyingExchangeRateID) of one currency.
''' </summary>
<Serializable()> _
Public Class BuyingExchangeRateView
    Inherits BaseChildView
    Implements IBuyingExchangeRateView

    ''' <summary>
    ''' Currency passes itself as the owner when it first reads CurrencyBuyingRate, so the view
    ''' holds that currency's rates.
    ''' </summary>
    Public Sub New(ByVal owner As BaseEntity)
        MyBase.New(owner, "BuyingExchangeRate", "BuyingExchangeRateID")
    End Sub

    Public Sub New()
        MyBase.New(Nothing, "BuyingExchangeRate", "BuyingExchangeRateID")
    End Sub

    ''' <summary>
    ''' This is the BuyingExchangeRate column that ties each rate row to its owning currency.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "CurrencyID"
        End Get
    End Property

    ''' <summary>
    ''' Each loaded row becomes a BuyingExchangeRate bound to this view.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New BuyingExchangeRate(Me, row)
    End Function
End Class
