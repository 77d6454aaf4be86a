''' <summary>One standard exchange rate of a currency: the rate from a date, with its rate text.</summary>
<Serializable()> _
Public Class StandardExchangeRate
    Inherits BaseChildEntity
    Implements IStandardExchangeRate

    Public Sub New(ByVal _view As StandardExchangeRateView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As StandardExchangeRateView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' Shadows the base View so callers get the typed interface; TryCast returns Nothing if m_view
    ''' is not an IStandardExchangeRateView.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStandardExchangeRateView Implements IStandardExchangeRate.View
        Get
            Return TryCast(m_view, IStandardExchangeRateView)
        End Get
    End Property

    Public Property ExchangeDate() As Date Implements IStandardExchangeRate.ExchangeDate
        Get
            Return CDate(GetColumnValue("ExchangeDate", Date.MinValue))
        End Get
        Set(ByVal value As Date)
            SetColumnValue("ExchangeDate", value)
        End Set
    End Property

    ''' <summary>
    ''' The rate is held in the MultiplyRate column, not in a column named Rate.
    ''' </summary>
    Public Property Rate() As Decimal Implements IStandardExchangeRate.Rate
        Get
            Return CDec(GetColumnValue("MultiplyRate", 0D))
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue("MultiplyRate", value)
        End Set
    End Property

    Public Property CurrencyString() As String Implements IStandardExchangeRate.CurrencyString
        Get
            Return CStr(GetColumnValue("CurrencyString", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("CurrencyString", value)
        End Set
    End Property

    ''' <summary>Writes the rate's row under the currency ownerID.</summary>
    Public Overrides Sub Save(ByVal ownerID As Integer)
        ' The owner's ID goes into CurrencyID before the row is written, the same column the view
        ' filters on, so the saved rate is found under its currency.
        SetColumnValue("CurrencyID", ownerID)
        ' The view writes the row, so the entity must have been built with one.
        m_view.UpdateBaseView(Me)
    End Sub

    ''' <summary>
    ''' No field is checked, so every rate counts as valid.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return True
    End Function
End Class
