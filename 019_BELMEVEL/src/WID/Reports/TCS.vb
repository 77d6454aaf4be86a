' Holds TCS keys for forms 27D and 27B, challans, payables, ledger outstandings, e-TCS and form
' 27D reconciliation.
Namespace WID.Reports
Public Class TCS
    'Report Form 27D
    Public Const Form27D As String = "{17716d66-9bae-45fd-b76e-15244541389a}"
    Public Const TCSChallan As String = "{9db9881b-37fd-4333-8a1f-56d068b10e44}"
    'TCS flow
    Public Const Payables As String = "{81ad7d7b-d013-4f20-9bf5-1346ce95f2ed}"
    ''' <summary>
    ''' Payables here differs in value from Outstandings.Payables, so qualify by class.
    ''' </summary>
    Public Const LedgerOutstandings As String = "{14d8c180-f6cc-4753-a818-40ad958bf665}"
    Public Const Form27B As String = "{66f14f5f-3dbc-4ffb-b24c-707f6df3794f}"
    'Report E-TCS
    Public Const ETCS As String = "{369533e3-41a5-4803-a0e7-9e1d4cae8e24}"
    'TCS reconciliation
    Public Const Form27DReconciliation As String = "{14f1703c-f791-4b78-b55c-205717aff3d7}"
End Class
End Namespace
