''' <summary>
''' Data source for the serial number details report. The Options setter throws
''' InvalidCastException for any non-Nothing value that is not a ParamSerialNumberDetail.
''' </summary>
<Serializable()> _
Public Class SerialNumberDetailData
    Implements IReportData

    Private DisplayOptions As ParamSerialNumberDetail

    Public Sub New()

    End Sub

    Public Function GetData() As Object Implements IReportData.GetData

        Return Me.PutSerialNumberData()

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get

        Set(ByVal Value As Object)
            Me.DisplayOptions = CType(Value, ParamSerialNumberDetail)
        End Set

    End Property

    Private Function PutSerialNumberData() As Collection.SerialNumberDetails.VoucherData

        Return Nothing

    End Function


End Class
