''' <summary>
''' Where a report's saved customisation comes from.
''' </summary>
Public NotInheritable Class ClsReportCustomize
    ''' <summary>
    ''' The window whose saved customisation the report takes: each report keeps its own, so
    ''' this is the report's own window ID.
    ''' </summary>
    Public Shared Function GetInheritType(ByVal windowID As String) As String
        Return windowID
    End Function
End Class
