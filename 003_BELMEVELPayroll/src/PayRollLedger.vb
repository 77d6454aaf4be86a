''' <summary>
''' The payroll's record of a ledger it made (table PayRollLedger, column LedgerID). Guess: the
''' table holds only the ledger's ID.
''' </summary>
Public Class PayRollLedger
    Private m_ID As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal ledgerID As Integer)
        m_ID = ledgerID
    End Sub

    ''' <summary>The ledger's ID (0 for a new record).</summary>
    Public ReadOnly Property ID() As Integer
        Get
            Return m_ID
        End Get
    End Property

    ''' <summary>A new record (this one, empty).</summary>
    Public Function CreatePayRollLedgerRow() As PayRollLedger
        m_ID = 0
        Return Me
    End Function

    ''' <summary>Records ledger ledgerID as made by the payroll.</summary>
    Public Sub Save(ByVal ledgerID As Integer)
        m_ID = ledgerID
        PayrollQuery.Scalar("INSERT INTO PayRollLedger (LedgerID) VALUES (@P0)", ledgerID)
    End Sub

    ''' <summary>Removes the payroll's record and the ledger itself.</summary>
    Public Sub Delete()
        PayrollQuery.Scalar("DELETE FROM PayRollLedger WHERE LedgerID = @P0; DELETE FROM Ledger WHERE LedgerID = @P0", m_ID)
    End Sub
End Class
