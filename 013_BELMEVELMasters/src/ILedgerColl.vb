''' <summary>
''' The ledgers collection of the partial-update component (pPCs.CreateObject("LedgersColl")).
''' </summary>
Public Interface ILedgerColl
    Property DBName() As String
    Function Add(ByVal name As String) As ILedger
    Sub SetField(ByVal fieldName As String, ByVal value As Object)
    ''' <summary>"collName~fields": the fields of the added ledgers that still have to be written.</summary>
    Function GetInvalidPartialFields(ByVal collName As String) As String
End Interface
