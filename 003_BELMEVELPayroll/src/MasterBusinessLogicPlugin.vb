' Declares a plugin class that carries the AddIn attribute named "Test" and implements
' IMasterBusinessLogicPlugin. Its four save and delete hooks receive the master entity by
' reference and return without changing it.
Imports TPPIAPI
Imports System.ComponentModel.Composition
Imports BELMEVEL.Payroll.BusinessLayer

<AddIn("Test")> Public Class MasterBusinessLogicPlugin
    Implements IMasterBusinessLogicPlugin

    Public Sub RunPostDelete(ByRef obj As TPPIAPI.IBaseMasterEntity) Implements TPPIAPI.IMasterBusinessLogicPlugin.RunPostDelete

    End Sub

    Public Sub RunPostSave(ByRef obj As TPPIAPI.IBaseMasterEntity) Implements TPPIAPI.IMasterBusinessLogicPlugin.RunPostSave

    End Sub

    Public Sub RunPreDelete(ByRef obj As TPPIAPI.IBaseMasterEntity) Implements TPPIAPI.IMasterBusinessLogicPlugin.RunPreDelete

    End Sub

    Public Sub RunPreSave(ByRef obj As TPPIAPI.IBaseMasterEntity) Implements TPPIAPI.IMasterBusinessLogicPlugin.RunPreSave


    End Sub

End Class
