Imports Microsoft.VisualBasic
Imports System
<Serializable()> Public Class GroupOutstandingNew
    Implements IReportData

    Private DisplayOptions As ParamTrialBalance

    ''' <summary>
    ''' GetData has no As clause, so it returns Object.
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get

        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    Private Function GetGroupIDs() As String

    End Function

    Private Sub GetOutstandingLedgerDataset()

    End Sub

    ''' <summary>
    ''' This is Public, unlike the other helpers, so code outside the class can call it.
    ''' </summary>
    Public Sub MergedDataTable(ByVal dt1 As System.Data.DataTable, ByVal dt2 As System.Data.DataTable, ByVal dt3 As System.Data.DataTable)

    End Sub


    Private Sub GetForexGainLoss()

    End Sub


End Class
