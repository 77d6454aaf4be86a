''' <summary>The rights a master's save or delete demands (SecurityHelper.DemandPermission).</summary>
Public Enum SecurityPermission
    ''' <summary>Using the entry screens at all (display).</summary>
    EnterPriseUseEntryAccess
    AlterMasterAccess
    DeleteMasterAccess
End Enum
