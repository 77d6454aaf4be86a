''' <summary>
''' Window ids of the report screens that name their id through enmWindows.
''' </summary>
Public Enum enmWindows
    ValueAddedTaxReturn = 1
    VATClassificationVoucher = 2
    FormReconcilationReport = 3
End Enum
