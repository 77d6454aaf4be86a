' Implements IReportData as a stub report source: GetData returns Nothing, and the Options
' property always reads as Nothing because any value assigned to it is discarded.
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports BELMEVEL.DBTools
Imports DateTools
Imports StringTools
Imports TALVILIXExchange
Imports VSDateTime
Imports NumberTools

Public Class FormRT5Data
    Implements IReportData

    Private DisplayOptions As ParamRG23_A_PartII

    Public Function GetData() As Object Implements IReportData.GetData
        ' Code using this report gets Nothing rather than a data object here.
        Return Nothing

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Setting As Object)
        End Set
    End Property


End Class
