Namespace Global.DAL.DALEnums
    ''' <summary>
    ''' The person group a ledger group is marked with (mstGroup.personGroup, stored as the
    ''' number); the agent lookups list the ledgers of agent groups.
    ''' </summary>
    Public Enum enmPersonGroup
        Agents = 1
    End Enum
End Namespace
