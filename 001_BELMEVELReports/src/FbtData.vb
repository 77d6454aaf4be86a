''' <summary>
''' Implements IReportData and has a ParamFBT field; GetData, the Options getter and the private
''' PutFbtData all return Nothing, and the setter stores nothing.
''' </summary>
<Serializable()> Public Class FbtData
    Implements IReportData
    Private DisplayOptions As ParamFBT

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

    Private Function PutFbtData() As Reports.Collection.FBT.VoucherData
        Return Nothing
    End Function
End Class
