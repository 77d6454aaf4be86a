''' <summary>
''' Supplies report data through the IReportData contract: GetData returns Nothing, and the Options
''' property returns Nothing when read and discards any value assigned to it, so callers receive
''' neither data nor options from an instance of this class.
''' </summary>
Public Class ErILetterData
    Implements IReportData

    Public Function GetData() As Object Implements BELMEVEL.Reports.IReportData.GetData
        Return Nothing
    End Function

    ' --------------------------------------------------------------------------------
    ' Options
    ' --------------------------------------------------------------------------------
    Private DisplayOptions As ParamRG23_A_PartII
    Public Property Options() As Object Implements BELMEVEL.Reports.IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    ' --------------------------------------------------------------------------------
    ' Data
    ' --------------------------------------------------------------------------------
    Dim data As Collection.ExciseMfg.ErILetter.Data
End Class
