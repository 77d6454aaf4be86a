''' <summary>
''' Implements IReportData trivially: GetData returns Nothing, the Options getter returns Nothing,
''' and the setter discards the value it is given.
''' </summary>
Public Class ExciseStockRegisterData
    Implements IReportData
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
End Class
