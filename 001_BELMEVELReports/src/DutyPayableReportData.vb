' Serializable report-data class for the duty payable report that meets the IReportData contract;
' as written, each member returns Nothing and the Options setter discards its value.
Imports BELMEVEL.Transaction.Exc
Imports BELMEVEL.DATA
Imports Union.BELMEVEL.Controls
Imports Union.CommonLibrary
Imports BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport

<Serializable()> _
Public Class DutyPayableReportData
    Implements IReportData

    Private data As BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport.Data
    Private dt As DataTable
#Region "Grid Variable"
    Dim dtCess As DataTable
    Dim sSql As String
    Dim DisplayOptions As ParamRG23_A_PartII
    Private TotalBasicExcise As Decimal
    Private TotalCess As Decimal
    Private TotalAssessablevalue As Decimal
    Private TotalPaymentAmount As Decimal
#End Region


    ''' <summary>
    ''' Callers going through IReportData receive Nothing here and must handle a null result.
    ''' </summary>
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    ''' <summary>
    ''' Reading Options always yields Nothing, whatever value was assigned.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing instead of a populated Data instance.
    ''' </summary>
    Public Function FillDataSet() As BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport.Data
        Return Nothing
    End Function

End Class
