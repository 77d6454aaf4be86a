Partial Public Class frmTestLedger
    ''' <summary>
    ''' The ledger screen's working state that the old framework kept in RDo: the ledger being
    ''' edited (a blank one until the first is made), the master ID it was opened with, and whether balances are maintained.
    ''' </summary>
    Private NotInheritable Class RDo
        Public Shared Ledger As ILedger = New LedgerView().CreateLedger()
        Public Shared MasterID As String
        Public Shared MaintainBalances As Boolean

        Public Shared ReadOnly Property LedgerID() As Integer
            Get
                Return Ledger.ID
            End Get
        End Property
    End Class
End Class
