''' <summary>
''' The selling exchange rates (SellingExchangeRate table, key SellingExchangeRateID) of one currency.
''' </summary>
<Serializable()> _
Public Class SellingExchangeRateView
    Inherits BaseChildView
    Implements ISellingExchangeRateView

    ''' <summary>
    ''' OwnerEntityFieldName names CurrencyID, the same column SellingExchangeRate.Save fills from
    ''' ownerID.
    ''' </summary>
    Public Sub New(ByVal owner As BaseEntity)
        MyBase.New(owner, "SellingExchangeRate", "SellingExchangeRateID")
    End Sub

    Public Sub New()
        ' Passes Nothing as owner but keeps the same table and key as the owned constructor.
        MyBase.New(Nothing, "SellingExchangeRate", "SellingExchangeRateID")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "CurrencyID"
        End Get
    End Property

    ''' <summary>
    ''' Each loaded row becomes a SellingExchangeRate bound to this view.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New SellingExchangeRate(Me, row)
    End Function
End Class
