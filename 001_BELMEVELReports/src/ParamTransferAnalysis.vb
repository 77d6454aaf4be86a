''' <summary>
''' The options of the transfer analysis report (IParamTransferAnalysis), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamTransferAnalysis
    Inherits ReportOptionsBase
    Implements IParamTransferAnalysis

    Public Property JournalID As Integer Implements IParamTransferAnalysis.JournalID
    Public Property ShowProduction As Boolean Implements IParamTransferAnalysis.ShowProduction
    Public Property ShowConsumption As Boolean Implements IParamTransferAnalysis.ShowConsumption
    Public Property ShowQty As Boolean Implements IParamTransferAnalysis.ShowQty
    Public Property ShowRate As Boolean Implements IParamTransferAnalysis.ShowRate
    Public Property ShowValue As Boolean Implements IParamTransferAnalysis.ShowValue
End Class
