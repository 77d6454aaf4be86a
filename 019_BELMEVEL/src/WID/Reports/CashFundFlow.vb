' Holds four keys, Cash and Fund plus their monthly forms, each a distinct value read through
' CashFundFlow.
Namespace WID.Reports
Public Class CashFundFlow
    Public Const Cash As String = "{99440E82-4E0C-443A-9884-B3CA2FDB4425}"
    Public Const Fund As String = "{8FC6083E-1DF9-4C0B-90D2-F7D842F5650C}"
    '"Monthly Cash" and "Monthly Fund" Report
    Public Const MonthlyCash As String = "{8293EB75-54C0-4BD7-9475-9F03CDE68B39}"
    Public Const MonthlyFund As String = "{BC065683-E0AD-4293-9D40-7026A70E057A}"
End Class
End Namespace
