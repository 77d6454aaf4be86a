''' <summary>
''' The options of the vat forms report (IParamVATForms), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamVATForms
    Inherits ReportOptionsBase
    Implements IParamVATForms

    Public Property IsRefundClaimed As Boolean Implements IParamVATForms.IsRefundClaimed
    Public Property IsTaxAdjustedUnderCST As Boolean Implements IParamVATForms.IsTaxAdjustedUnderCST
End Class
