''' <summary>
''' Holds the payroll module's business-logic plug-ins (classes marked AddIn that implement
''' IMasterBusinessLogicPlugin or IPaySlipBusinessLogicPlugin); General.PayRollPluginManager
''' keeps the module's one instance.
''' </summary>
Public Class PluginManager
End Class
