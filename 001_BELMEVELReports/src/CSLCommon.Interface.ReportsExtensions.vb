Imports System.Runtime.CompilerServices

Namespace Global.CSLCommon.Interface
    ''' <summary>The name a report is known by to the customizer: the member's name.</summary>
    Public Module ReportsExtensions
        <Extension()> Public Function ReportChar(ByVal report As enmReports) As String
            Return report.ToString()
        End Function
    End Module
End Namespace
