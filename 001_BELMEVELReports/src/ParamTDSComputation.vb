''' <summary>
''' The options of the tds computation report (IParamTDSComputation), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamTDSComputation
    Inherits ReportOptionsBase
    Implements IParamTDSComputation

    Public Property ShowPartyTDS_PAN_Number As Boolean Implements IParamTDSComputation.ShowPartyTDS_PAN_Number
    Public Property ShowTDSNotDeducted As Boolean Implements IParamTDSComputation.ShowTDSNotDeducted
End Class
