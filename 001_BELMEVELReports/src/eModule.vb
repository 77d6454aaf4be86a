''' <summary>
''' The choices of the reports' modules.
''' </summary>
Public Module eModule
    ''' <summary>What the manufacturing order report shows: the order's details, its status or its costing.</summary>
    Public Enum eMfgOrderDetails
        ORDER_DETAILS
        ORDER_STATUS
        ORDER_COSTING
    End Enum
End Module
