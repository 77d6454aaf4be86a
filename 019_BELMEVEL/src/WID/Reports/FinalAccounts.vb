' Holds five final-accounts keys, from balance sheet to ratio analysis; StockSummary lives here,
' apart from the InventoryBooks keys.
Namespace WID.Reports
Public Class FinalAccounts
    Public Const BalanceSheet As String = "{4F4FBDAF-92B3-4D65-A3A3-DB858DAD5D92}"
    Public Const IncomeExpenseStatement As String = "{30BF024B-C87B-4905-B33D-10102D21131D}"
    Public Const StockSummary As String = "{2F1A518D-97D2-4E26-B59E-8C8156A98325}"
    Public Const TrialBalance As String = "{958E0341-A7EE-4784-84EB-20CFC71DF496}"
    Public Const RatioAnalysis As String = "{CBB66FB9-A1DE-43B4-9F07-99F9F8B79266}"

End Class
End Namespace
