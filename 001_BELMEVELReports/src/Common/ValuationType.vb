Namespace Global.BELMEVEL.Common
    ''' <summary>Ways stock is valued; an underscore shows as a slash (Average_Cost: "Average/Cost").</summary>
    Public Enum ValuationType
        FIFO
        LIFO
        Average_Cost
        Last_Purchase
    End Enum
End Namespace
