''' <summary>
''' A stock journal that names its party ledger as plain text.
''' </summary>
Public Interface IProductionProcess
    Inherits IStockJournal

#Region "Properties"
    Property PartyLedgerName() As String

#End Region

End Interface
