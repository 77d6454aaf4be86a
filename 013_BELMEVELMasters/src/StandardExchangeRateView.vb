''' <summary>
''' The standard exchange rates (StandardExchangeRate table, key StandardExchangeRateID) of one currency.
''' </summary>
<Serializable()> _
Public Class StandardExchangeRateView
    Inherits BaseChildView
    Implements IStandardExchangeRateView

    Public Sub New(ByVal owner As BaseEntity)
        MyBase.New(owner, "StandardExchangeRate", "StandardExchangeRateID")
    End Sub

    Public Sub New()
        MyBase.New(Nothing, "StandardExchangeRate", "StandardExchangeRateID")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Must match the CurrencyID column that StandardExchangeRate.Save fills with the
            ' owner's ID.
            Return "CurrencyID"
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row becomes an entity bound to this view, so its Save writes through this view.
        Return New StandardExchangeRate(Me, row)
    End Function
End Class
