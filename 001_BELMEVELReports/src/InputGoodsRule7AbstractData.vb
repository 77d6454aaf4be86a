''' <summary>
''' Implements the IReportData contract through a GetData method and an Options property, and holds
''' a ParamRG23_A_PartII field named DisplayOptions.
''' </summary>
Public Class InputGoodsRule7AbstractData
    Implements IReportData
    Dim DisplayOptions As ParamRG23_A_PartII


    Sub New()
    End Sub
    Function GetData() As Object Implements IReportData.GetData
    End Function
    Public Property Options() As Object Implements IReportData.Options
        Get
        End Get
        Set(ByVal Value As Object)
        End Set
    End Property
End Class
