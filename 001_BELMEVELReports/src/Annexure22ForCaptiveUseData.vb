' Serializable report data that meets the IReportData contract but supplies nothing: GetData and
' the Options getter both return Nothing, and the Options setter does not keep the value it is
' given.
Imports BELMEVEL.Transaction ' importing the namespace enbales direct access to 
'Structres of the namespace. 

<Serializable()> _
Public Class Annexure22ForCaptiveUseData
    Implements IReportData
    Dim sSql As String
    Dim dt As DataTable
    Dim data As BELMEVEL.Reports.Collection.ExciseMfg.Annexure22ForCaptiveUse.Data
    Private DisplayOptions As ParamRG23_A_PartII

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
