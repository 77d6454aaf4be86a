' Pairs a feature's identifier with its registration status. Both read-only values are fixed by
' the constructor and never change afterwards.
Namespace Global.BELMEVEL.LicenseManager
    ''' <summary>One registered feature: its number and status.</summary>
    Public Class RegEntry
        Public Sub New(ByVal feature As String, ByVal status As BELMEVEL.Transaction.BELMEVELReg.eStatus)
            Me.Feature = feature
            Me.Status = status
        End Sub
        Public ReadOnly Property Feature As String
        Public ReadOnly Property Status As BELMEVEL.Transaction.BELMEVELReg.eStatus
    End Class
End Namespace
