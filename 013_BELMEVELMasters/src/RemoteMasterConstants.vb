''' <summary>
''' The remote masters list (the masters data sync knows, by type and name, with their remote ID and
''' alter count) and the master types kept in it.
''' </summary>
Public Module RemoteMasterConstants
    Public Const REMOTE_TABLE_MASTERS As String = "RemoteMasters"
    Public Const UTL_TYPE_COSTCENTRE_CLASS As String = "CostCentreClass"
End Module
