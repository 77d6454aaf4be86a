' Holds six outstanding keys: receivables, payables, their overdue forms, and ledger and group
' views.
Namespace WID.Reports
Public Class Outstandings
    Public Const Receivables As String = "{CF5B5303-3EA5-4237-A593-99C8D3116F35}"
    Public Const Payables As String = "{BD1B7509-443D-43B2-B0A5-48417ECFE6E3}"
    Public Const OverdueReceivables As String = "{9FA33174-6118-4ECC-B885-B402808027AC}"
    Public Const OverduePayables As String = "{6AA71AB7-4BC3-4468-8559-EBE15EEB1291}"
    ''' <summary>
    ''' Ledger and Group share names with members of other Reports classes but not their values.
    ''' </summary>
    Public Const Ledger As String = "{6277EE31-26B6-4AFE-91A9-BBBA2150BA7A}"
    Public Const Group As String = "{56435CBE-EA41-4907-A7FD-C6F5AC0E8383}"
End Class
End Namespace
