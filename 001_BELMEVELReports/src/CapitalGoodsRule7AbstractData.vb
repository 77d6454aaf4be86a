''' <summary>
''' Implements IReportData with stubs: GetData and the Options getter both return Nothing.
''' </summary>
Public Class CapitalGoodsRule7AbstractData
    Implements IReportData

    Private DisplayOptions As ParamRG23_A_PartII

    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    ''' <summary>
    ''' The setter discards whatever is assigned, so reading Options afterwards still gives Nothing.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property
End Class
