''' <summary>
''' Guess: the payment data of a POS invoice handed to the payment dialog: the invoice date and
''' the tender postings (cash, card, bank) merged into it on OK.
''' </summary>
Public Class DRADERELDataContract
    Public [Date] As Date = Today
    Public AccountingAllocation As New List(Of DRADEREL.AccountingAllocation)
End Class
