''' <summary>
''' Builds the data for the job-party Annexure V report: the options set through Options are stored,
''' and each GetData call creates a new Data object, hands it those options, runs positionData and
''' returns it, so Options should be set before GetData.
''' </summary>
<Serializable()> _
Public Class AnnexureVLabourJobPartyData
    Implements IReportData

    Private data As BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty.Data
    Private DisplayOptions As ParamRG23_A_PartII

    Public Function GetData() As Object Implements IReportData.GetData
        ' Each call rebuilds the data and overwrites the stored field.
        data = putAnnexureIVData()
        Return data
    End Function

    Private Function putAnnexureIVData() As BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty.Data
        Dim data As New BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty.Data()
        ' If Options was never set, Nothing is passed here.
        data.DisplayOptions = DisplayOptions
        data.positionData()
        Return data
    End Function
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Me.DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws InvalidCastException for any other type and accepts Nothing.
            Me.DisplayOptions = CType(Value, ParamRG23_A_PartII)
        End Set
    End Property
End Class
