Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports System.Data
Imports System
<Serializable()> Public Class LedgerAnalysisData
    Implements IReportData

    Private data As Collection.TransferAnalysis.Data
    Private DisplayOptions As ParamLedgerAnalysis

    ''' <summary>
    ''' There is no return type, so the result is Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)

    End Function

    Public Function GetData() Implements IReportData.GetData

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get

        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    Private Function GetDatatable() As DataTable
    End Function

    Private Sub PutLedger()


    End Sub

    ''' <summary>
    ''' row is ByRef, so the callee may replace the caller's row object rather than only fill
    ''' it.
    ''' </summary>
    Private Sub PutQtyRateValue(ByVal bInFlag As Boolean, ByVal dQty As Decimal, ByVal dValue As Decimal, ByRef row As Collection.TransferAnalysis.Row)

    End Sub

End Class
