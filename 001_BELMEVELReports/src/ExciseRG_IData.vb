' Supplies report data through IReportData: GetData builds a new RG_I Data object on each call,
' and Options holds the display parameters as a ParamRG23_A_PartII.
Imports BELMEVEL.GenUtils
Imports BELMEVEL.Reports.Collection.ExciseMfg.RG_I

<Serializable()> _
Public Class ExciseRG_IData
    Implements IReportData

    Private data As Collection.ExciseMfg.RG_I.Data
    Private dt As DataTable
    Private dtCess As DataTable
    Private sSql As String
    Private DisplayOptions As ParamRG23_A_PartII

    Private TotOpBasicExcise As Decimal
    Private TotOpCess As Decimal
    Private TotOpMisc As Decimal
    Private TotCrAmtBasicExcise As Decimal
    Private TotCrAmtCess As Decimal
    Private TotCrAmtMisc As Decimal
    Private TotDrAmtBasicExcise As Decimal
    Private TotDrAmtCess As Decimal
    Private TotDrAmtMisc As Decimal

    Public Sub New()
    End Sub

    Public Function GetData() As Object Implements IReportData.GetData
        Return FillDataSet()
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws InvalidCastException when the value is not a ParamRG23_A_PartII, while
            ' Nothing is accepted and stored as is.
            DisplayOptions = CType(Value, ParamRG23_A_PartII)
        End Set
    End Property

    Public Function FillDataSet() As Collection.ExciseMfg.RG_I.Data
        ' Each call replaces the stored data with a new instance, so a result from an earlier call
        ' is not reused.
        data = New Collection.ExciseMfg.RG_I.Data

        Return data
    End Function

End Class
