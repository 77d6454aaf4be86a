''' <summary>
''' Figures for one deduction against a party bill: the bill reference and type, the date as a
''' string, bill amounts, TDSAmount beside the manual amounts, and the party's ledger ID and name.
''' </summary>
Public Interface ITDSDeduction
#Region "Properties"
    Property AllExpenseBillAmount() As Decimal
    Property BillDate() As String
    Property BillRef() As String
    Property ExpenseBillAmount() As Decimal
    Property ManualTDSAmount() As Decimal
    Property ManualTotalTDSAmount() As Decimal
    Property PartyLedgerID() As Integer
    Property PartyName() As String
    Property TDSAmount() As Decimal
    Property TypeOfRef() As String
#End Region

End Interface
