''' <summary>
''' IPaySlipBusinessLogicPlugin (members as its implementers declare them).
''' </summary>
Public Interface IPaySlipBusinessLogicPlugin
    Sub RunPostDelete(ByRef obj As BELMEVEL.Payroll.PaySheetDataset)
    Sub RunPostSave(ByRef obj As BELMEVEL.Payroll.PaySheetDataset)
    Sub RunPreDelete(ByRef obj As BELMEVEL.Payroll.PaySheetDataset)
    Sub RunPreSave(ByRef obj As BELMEVEL.Payroll.PaySheetDataset)
End Interface
