''' <summary>
''' Values the master entities compare their cells with.
''' </summary>
Public Module MasterConstants
    ''' <summary>The ID a reference cell holds when nothing is picked.</summary>
    Public Const ZERO_VALUE As Integer = 0
End Module
