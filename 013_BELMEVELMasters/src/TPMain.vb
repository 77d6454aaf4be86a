''' <summary>Facts about the program's built-in master trees.</summary>
Public Module TPMain
    ''' <summary>
    ''' The parent value the top (base) items of a tree such as "StockGroup" or "Schedules" carry:
    ''' top-level rows have ParentID 0.
    ''' </summary>
    Public Function GetBaseItemId(ByVal itemType As String) As Integer
        Return 0
    End Function
End Module
