''' <summary>A ledger a tax ledger is associated with, and the sub-ledgers (rates) under it.</summary>
Public Class clsAssociatedLedger
    Public Property LedgerID As Integer
    Public ReadOnly Property SubLayer1 As System.Collections.ObjectModel.ReadOnlyCollection(Of clsLedgerItem)
        Get
            Return Items.AsReadOnly()
        End Get
    End Property
    Friend ReadOnly Items As New List(Of clsLedgerItem)
End Class
