' Serializable report data for IReportData, where GetData and reading Options both give Nothing
' and an assigned Options value is not kept.
Imports Excise_ManufacturingMonthly.Classes
Imports System.Windows.Forms
Imports BELMEVEL
Imports BELMEVEL.Collection

<Serializable()> Public Class AnnexureIVData
    Implements IReportData
    Private data As BELMEVEL.Reports.Collection.ExciseMfg.AnnexureIVForLabourSelf.Data

    Private DisplayOptions As ParamRG23_A_PartII

    ''' <summary>
    ''' Callers get Nothing from GetData, so any consumer must handle a null result.
    ''' </summary>
    Public Function GetData() As Object Implements Reports.IReportData.GetData
        Return Nothing
    End Function

    Private Function putAnnexureIVData() As BELMEVEL.Reports.Collection.ExciseMfg.AnnexureIVForLabourSelf.Data
        Return Nothing
    End Function

    ''' <summary>
    ''' Setting Options has no effect on a later read.
    ''' </summary>
    Public Property Options() As Object Implements Reports.IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

End Class
