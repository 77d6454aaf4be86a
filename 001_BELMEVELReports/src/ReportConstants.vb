''' <summary>
''' Values the reports share: the light row colour, the "None" choice of the option lists, the
''' ID of a choice left unset, and the ID that stands for "all" in a group filter.
''' </summary>
Public Module ReportConstants
    Public ReadOnly ColorGhostWhite As Color = Color.GhostWhite
    ''' <summary>The light yellow of the report rows that hold fractions (sub-totals, levels).</summary>
    Public ReadOnly ColorFractionBoxYellow As Color = Color.LightYellow
    ''' <summary>The plain (white) background of the report rows between the GhostWhite ones.</summary>
    Public ReadOnly BackgroundColor As Color = Color.White
    Public Const TEXT_NONE As String = "None"
    Public Const Value_Unspecified As Integer = -1
    Public Const CONST_All As Integer = -1
End Module
