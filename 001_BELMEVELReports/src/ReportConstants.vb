''' <summary>
''' Values the reports share: the light row colour, the "None" choice of the option lists, the
''' ID of a choice left unset, and the ID that stands for "all" in a group filter.
''' </summary>
Public Module ReportConstants
    Public ReadOnly ColorGhostWhite As Color = Color.GhostWhite
    Public Const TEXT_NONE As String = "None"
    Public Const TEXT_STOCKITEM As String = "Stock Item"
    Public Const Value_Unspecified As Integer = -1
    Public Const CONST_All As Integer = -1
End Module
