''' <summary>
''' The godowns collection of the partial-update component (pPCs.CreateObject("GodownsColl")).
''' </summary>
Public Interface IGodownsColl
    Property DBName() As String
    Function Add(ByVal name As String) As IGodowns
    ''' <summary>"collName~fields": the fields of the added godowns that still have to be written.</summary>
    Function GetInvalidPartialFields(ByVal collName As String) As String
End Interface
