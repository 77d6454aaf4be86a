' Serializable report-data holder for DutyRecivableReport, implementing IReportData. GetData, the
' Options getter and FillDataSet return Nothing, and the Options setter stores nothing.
Imports Accounts
Imports BELMEVEL.Reports.Collection.ExciseMfg.DutyRecivableReport
<Serializable()>Public Class DutyRecivableReportData
    Implements IReportData

    Private data As Reports.Collection.ExciseMfg.DutyRecivableReport.Data
    Private dt As DataTable
    Private sSql As String
    Dim DisplayOptions As ParamRG23_A_PartII

#Region "IReportData Members"

    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Has no Return statement, so by VB rules it yields the Decimal default of zero for any
    ''' voucher and duty type.
    ''' </summary>
    Private Function GetTotalDutyAmountPurc_CNote(ByVal Vouchersid As Integer, ByVal DutyTypeId As String) As Decimal

    End Function
    ''' <summary>
    ''' Likewise returns zero for every input, since no value is ever assigned.
    ''' </summary>
    Private Function GetTotalDutyPymtAmount(ByVal Vouchersid As Integer, ByVal DutyTypeId As String) As Decimal

    End Function
    Public Function FillDataSet() As Reports.Collection.ExciseMfg.DutyRecivableReport.Data
        Return Nothing
    End Function
End Class
