''' <summary>
''' Holds the payroll module's business-logic plug-ins (classes marked AddIn that implement
''' IMasterBusinessLogicPlugin or IPaySlipBusinessLogicPlugin); General.PayRollPluginManager
''' keeps the module's one instance. The masters run the master plug-ins before and after they
''' save or delete.
''' </summary>
Public Class PluginManager

    Private Shared mMasterPlugins As List(Of IMasterBusinessLogicPlugin)

    ''' <summary>An instance of each master plug-in of this assembly.</summary>
    Public Shared ReadOnly Property MasterPlugins() As List(Of IMasterBusinessLogicPlugin)
        Get
            If mMasterPlugins Is Nothing Then
                mMasterPlugins = GetType(PluginManager).Assembly.GetTypes().Where(Function(t) t.IsClass AndAlso GetType(IMasterBusinessLogicPlugin).IsAssignableFrom(t) AndAlso t.GetCustomAttributes(GetType(DRADEREL.AddInAttribute), False).Length > 0).Select(Function(t) CType(Activator.CreateInstance(t), IMasterBusinessLogicPlugin)).ToList()
            End If
            Return mMasterPlugins
        End Get
    End Property

    Public Shared Sub RunPreSave(ByVal master As IBaseMasterEntity)
        For Each p As IMasterBusinessLogicPlugin In MasterPlugins : p.RunPreSave(master) : Next
    End Sub

    Public Shared Sub RunPostSave(ByVal master As IBaseMasterEntity)
        For Each p As IMasterBusinessLogicPlugin In MasterPlugins : p.RunPostSave(master) : Next
    End Sub

    Public Shared Sub RunPreDelete(ByVal master As IBaseMasterEntity)
        For Each p As IMasterBusinessLogicPlugin In MasterPlugins : p.RunPreDelete(master) : Next
    End Sub

    Public Shared Sub RunPostDelete(ByVal master As IBaseMasterEntity)
        For Each p As IMasterBusinessLogicPlugin In MasterPlugins : p.RunPostDelete(master) : Next
    End Sub
End Class
