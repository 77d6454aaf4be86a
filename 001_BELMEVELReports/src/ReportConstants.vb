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
    Public Const TEXT_STOCKITEM As String = "Stock Item"
    Public Const Value_Unspecified As Integer = -1
    Public Const CONST_All As Integer = -1
    ''' <summary>The text of the "none" entry of an option list.</summary>
    Public Const sNone_Default_Text As String = TEXT_NONE
    ''' <summary>Returned for a query that gave no record.</summary>
    Public Const CONST_QUERY_HAS_NO_RECORD As Integer = 0
    ''' <summary>Fields of one record of a flat cost allocation array: kind, name, ID.</summary>
    Public Const CONST_DATARECORDCATEGORYBOUND As Integer = 3
    ''' <summary>The kind of a cost centre record (a cost category's is CONST_Cost_Category).</summary>
    Public Const CONST_Cost_Center As String = "Cost Centre"
    Public Const CONST_Cost_Category As String = "Cost Category"
End Module
