' Implements the report data interface without supplying any data: GetData and reading Options
' both return Nothing.
Imports BELMEVEL.Reports.Collection.ExciseMfg.CT3Register
Imports Reports.Data
#Region "CT3_RegisterData class"
<Serializable()> Public Class CT3_RegisterData
    Implements IReportData
    Private data As BELMEVEL.Reports.Collection.ExciseMfg.CT3Register.Data
    Private DisplayOptions As ParamRG23_A_PartII
    Private dt As DataTable
    Private sSql As String
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function
    ''' <summary>
    ''' Assigning Options has no effect because the setter is empty, so a later read still yields
    ''' Nothing.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal ReportOption As Object)
        End Set
    End Property
End Class
#End Region
