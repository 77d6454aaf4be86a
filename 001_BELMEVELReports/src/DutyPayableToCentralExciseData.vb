' Serializable report-data class exposed through IReportData; GetData, the Options getter and
' FillDataSet each return Nothing, so a caller using this class receives no rows or options from
' it.
Imports Accounts
<Serializable()>Public Class DutyPayableToCentralExciseData
    Implements IReportData
    Private data As Reports.Collection.ExciseMfg.DutyPayableToCetralExcise.Data
    Private dt As DataTable
    Private sSql As String
    Dim DisplayOptions As ParamRG23_A_PartII
    Private Total As Decimal
#Region "IReportData Members"

    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    ''' <summary>
    ''' The setter discards the assigned value, so a later Get still yields Nothing.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property

#End Region
    Public Function FillDataSet() As Reports.Collection.ExciseMfg.DutyPayableToCetralExcise.Data
        Return Nothing
    End Function

End Class
