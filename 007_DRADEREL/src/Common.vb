''' <summary>
''' The session's concern: the branch of the company the user works in. Ledger lookups list
''' only the ledgers of this concern (LEDGERCONCERNID).
''' </summary>
Public Module Common
    ''' <summary>The concern the user works in; the company's first concern is 1.</summary>
    Public CONCERNID As Integer = 1
End Module
