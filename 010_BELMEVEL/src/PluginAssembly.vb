''' <summary>
''' The assembly a plug-in report (BELMEVELPlugins.CustomReport) comes from.
''' </summary>
Public Class PluginAssembly
End Class
