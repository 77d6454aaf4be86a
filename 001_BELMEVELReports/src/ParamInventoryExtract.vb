''' <summary>
''' The options of the inventory extract report (IParamInventoryExtract), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamInventoryExtract
    Inherits ReportOptionsBase
    Implements IParamInventoryExtract

    Public Property IsSalesExtract As Boolean Implements IParamInventoryExtract.IsSalesExtract
    Public Property ShowDetailed As Boolean Implements IParamInventoryExtract.ShowDetailed
    Public Property ExpandToAllLevel As Boolean Implements IParamInventoryExtract.ExpandToAllLevel
    Public Property VchType As Integer Implements IParamInventoryExtract.VchType
End Class
