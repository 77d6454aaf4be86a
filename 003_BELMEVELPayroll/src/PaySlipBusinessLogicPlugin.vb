' Declares a plugin class that carries the AddIn attribute named "Test" and implements
' IPaySlipBusinessLogicPlugin. Its four save and delete hooks receive a PaySheetDataset by
' reference and return without changing it.
Imports TPPIAPI
Imports System.ComponentModel.Composition
Imports BELMEVEL.Payroll.BusinessLayer

<AddIn("Test")> Public Class PaySlipBusinessLogicPlugin

    Implements IPaySlipBusinessLogicPlugin


    Public Sub RunPostDelete(ByRef obj As BELMEVEL.Payroll.PaySheetDataset) Implements IPaySlipBusinessLogicPlugin.RunPostDelete

    End Sub

    Public Sub RunPostSave(ByRef obj As BELMEVEL.Payroll.PaySheetDataset) Implements IPaySlipBusinessLogicPlugin.RunPostSave

    End Sub

    Public Sub RunPreDelete(ByRef obj As BELMEVEL.Payroll.PaySheetDataset) Implements IPaySlipBusinessLogicPlugin.RunPreDelete

    End Sub

    Public Sub RunPreSave(ByRef obj As BELMEVEL.Payroll.PaySheetDataset) Implements IPaySlipBusinessLogicPlugin.RunPreSave


    End Sub

End Class
