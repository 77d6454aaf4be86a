''' <summary>
''' Master record for a currency: its symbol, formal name and formatting settings such as decimal
''' places, decimal symbol, suffix placement and spacing. It also holds three dated rate histories
''' (standard, selling and buying), each with a Create method for new rows and a view for reading
''' them.
''' </summary>
Public Interface ICurrency
    Inherits IBaseMasterEntity

    Property Symbol() As String
    Property FormalName() As String
    Property DecimalPlaces() As Integer
    Property DecimalPlacesForPrintingInWords() As Integer
    Property InMillions() As Boolean
    Property IsSuffix() As Boolean
    Property HasSpace() As Boolean
    Property DecimalSymbol() As String
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As ICurrencyView

    ''' <summary>
    ''' Unlike the SaveAs of the other masters, this one takes a formal name as well as the new
    ''' name.
    ''' </summary>
    Overloads Sub SaveAs(ByVal newName As String, ByVal formalName As String)

    Function CreateStandardExchangeRateRow() As IStandardExchangeRate
    Function CreateSellingExchangeRateRow() As ISellingExchangeRate
    Function CreateBuyingExchangeRateRow() As IBuyingExchangeRate

    ReadOnly Property CurrencyStandardRate() As IStandardExchangeRateView
    ReadOnly Property CurrencySellingRate() As ISellingExchangeRateView
    ReadOnly Property CurrencyBuyingRate() As IBuyingExchangeRateView

End Interface
