' Wraps ParamETCS options for the IReportData contract. GetData returns Nothing, so only Options
' carries information.
Imports Reports

#Region "TCS Data"

<Serializable()> Public Class TCSData : Implements IReportData


#Region "IReportData Members"

    Private DisplayOptions As ParamETCS
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws InvalidCastException when Value is not a ParamETCS; Nothing passes
            ' through and clears the options.
            DisplayOptions = CType(Value, ParamETCS)
        End Set
    End Property
#End Region

End Class
#End Region
