''' <summary>
''' Wraps a single LedgerID integer; there are no other members.
''' </summary>
Public Class ParamTDSForCommissionJournal
    Public LedgerID As Integer
End Class
