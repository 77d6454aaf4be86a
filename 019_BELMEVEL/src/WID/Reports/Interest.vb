' Holds interest keys for receivables, payables, ledgers and groups.
Namespace WID.Reports
Public Class Interest
    Public Const InterestReceivables As String = "{6172346D-500B-421C-806D-B3EC14DC1C75}"
    Public Const InterestPayables As String = "{7E9CABAB-0836-418B-AC33-7AC3D8B246F7}"

    'Interest amount for multiple slabs
    Public Const Ledger As String = "{A79C38C8-4456-42A5-86A3-DAB467C04A49}"
    ''' <summary>
    ''' LedgerSlabwise is its own key, separate from Ledger above.
    ''' </summary>
    Public Const LedgerSlabwise As String = "{dce68fd2-8f50-4965-afdc-733d050de130}"

    ''' <summary>
    ''' Group differs in value from Outstandings.Group.
    ''' </summary>
    Public Const Group As String = "{8FFA454E-95F7-43BE-A03A-8B66BEAA5F82}"
  

End Class
End Namespace
