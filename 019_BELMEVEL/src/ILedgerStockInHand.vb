''' <summary>
''' A stock-in-hand row of a ledger: closing date, amount with its Credit side, and forex currency,
''' amount text, amount and rate. Contains takes a closing date and returns a Boolean.
''' </summary>
Public Interface ILedgerStockInHand
    Inherits IBaseChildEntity

    Property ClosingDate() As Date

    Property Amount() As Decimal

    Property Credit() As Boolean

    Function Contains(ByVal dClosingDate As Date) As Boolean


    Property ForExCurrency() As ICurrency

    Property ForExAmountString() As String

    Property ForexAmount() As Decimal


    Property ForExConversionRate() As Decimal

    ReadOnly Property View() As ILedgerStockInHandView

End Interface
