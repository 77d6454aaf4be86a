''' <summary>The payroll masters' business-logic plug-ins (run before and after a master saves or deletes).</summary>
Public Class PayrollPlugInTests
    <Fact>
    Public Sub TheMastersFindThePayrollBusinessLogicPlugIn()
        Assert.Contains(BELMEVEL.Payroll.PluginManager.MasterPlugins, Function(p) TypeOf p Is BELMEVEL.Payroll.MasterBusinessLogicPlugin)
    End Sub
End Class
