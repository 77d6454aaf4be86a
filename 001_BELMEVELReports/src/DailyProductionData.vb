' Supplies daily production report data through the IReportData contract; GetData and the Options
' getter both return Nothing, and any value assigned to Options is discarded.
Imports BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction

''' <summary>
''' Serializable means runtime serialization also includes both fields, so their types must be
''' serializable too.
''' </summary>
<Serializable()> Public Class DailyProductionData
    Implements IReportData
    Dim data As Collection.ExciseMfg.DailyProduction.Data

    Dim DisplayOptions As ParamRG23_A_PartII

    Public Function GetData() As Object Implements IReportData.GetData

        Return Nothing

    End Function

    Private Function putProductionData() As Collection.ExciseMfg.DailyProduction.Data

        Return Nothing
    End Function
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)

        End Set
    End Property

End Class
