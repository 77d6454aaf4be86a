''' <summary>The company's currencies (tblCurrency, key Currency_ID); the factory of new ones.</summary>
<Serializable()> _
Public Class CurrencyView
    Inherits BaseMasterView
    Implements ICurrencyView

    Public Sub New()
        MyBase.New("tblCurrency", "Currency_ID")
    End Sub

    ''' <summary>
    ''' A new currency is tied to this view, so Currency.Save writes it through this view.
    ''' </summary>
    Public Function CreateCurrency() As ICurrency Implements ICurrencyView.CreateCurrency
        Return New Currency(Me)
    End Function

    ''' <summary>
    ''' A lookup by Currency_ID is handled by the base view's shared implementation.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return BaseGetByPrimaryKey(id)
    End Function

    ''' <summary>
    ''' Every loaded tblCurrency row is wrapped as a Currency of this view.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New Currency(Me, row)
    End Function
End Class
