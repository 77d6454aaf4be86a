' Implements IReportData for a report form, where both GetData and Options always return Nothing.
Imports Reports.Data

<Serializable()> _
Public Class FormEr5Data
    Implements IReportData

    Private reportData As Global.BELMEVEL.Reports.Collection.ExciseMfg.FormEr5.Data

    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    ''' <summary>
    ''' Assigned values are discarded, so reading Options afterwards still returns Nothing.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal value As Object)
        End Set
    End Property
End Class
