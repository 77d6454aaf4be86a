''' <summary>
''' Supplies report data on request by passing the stored Options to a new helper and keeping what
''' it returns in a field.
''' </summary>
<Serializable()> _
Public Class FormEr6Data
    Implements IReportData

    Private data As Collection.ExciseMfg.FormEr6.Data

    Public Function GetData() As Object Implements IReportData.GetData
        Dim helper As New Collection.ExciseMfg.FormEr6.DataHelper
        ' Each call fetches again and overwrites any result kept from an earlier call.
        data = helper.GetData(Options)

        Return data
    End Function

    Public Property Options() As Object Implements IReportData.Options
End Class
