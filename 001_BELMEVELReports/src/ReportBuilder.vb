''' <summary>
''' Hands out what a report needs to fetch its data.
''' </summary>
Public NotInheritable Class ReportBuilder
    ''' <summary>A DataManager for the report.</summary>
    Public Shared Function GetDataManager(ByVal report As eReports) As DataManager
        Return New DataManager With {.Report = report}
    End Function
End Class
