''' <summary>Ledger lists of the company (ServiceManager.GetService).</summary>
Public Interface ILedgerService
    ''' <summary>
    ''' The bank ledgers (ID, Ledger): those under group groupID (-1: under the bank accounts
    ''' group), without ledger exceptLedgerID (-1: none left out), with the bank overdraft ledgers
    ''' when includeOverdraft.
    ''' </summary>
    Function GetBankLedgers(ByVal groupID As Integer, ByVal exceptLedgerID As Integer, ByVal includeOverdraft As Boolean) As DataTable
End Interface
