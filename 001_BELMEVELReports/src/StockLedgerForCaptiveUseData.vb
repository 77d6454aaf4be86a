' Implements IReportData for the captive-use stock ledger, keeping a data object,
' ParamRG23_A_PartII options, a DataTable and an SQL string as fields. GetData and the Options
' getter return Nothing, and the Options setter ignores its value.
Imports BELMEVEL.Reports.Collection.ExciseMfg
Imports BELMEVEL.Reports.DataSource
Imports BELMEVEL.UserTransaction
<System.Serializable()> _
Public Class StockLedgerForCaptiveUseData
    Implements IReportData

#Region "Member variables"

    Private data As Reports.Collection.ExciseMfg.StockLedgerForCaptiveUse.Data
    Private DisplayOptions As ParamRG23_A_PartII
    Private dt As DataTable
    Private sSql As String

#End Region

#Region "GetData"
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function
#End Region

#Region "Property - Options"
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

#End Region


End Class
