''' <summary>
''' Opens a report of the documents in DocIDs. The reports live in a part above this one, so the
''' program hands in ShowHandler; without it nothing is shown.
''' </summary>
Public Class ReportManager
    Public Enum Reports
        PRODUCTION_ORDER
    End Enum

    ''' <summary>The IDs of the documents the next report shows.</summary>
    Public Property DocIDs As Integer()
    ''' <summary>Shows a report for the given document IDs (set by the program).</summary>
    Public Property ShowHandler As Action(Of Reports, Integer())

    Public Sub ShowReport(ByVal report As Reports)
        If ShowHandler IsNot Nothing Then ShowHandler.Invoke(report, DocIDs)
    End Sub
End Class
