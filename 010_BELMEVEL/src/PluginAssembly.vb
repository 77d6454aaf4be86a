''' <summary>
''' The assembly a plug-in report (BELMEVELPlugins.CustomReport) comes from.
''' </summary>
Public Class PluginAssembly
    ''' <summary>The assembly's file and the plug-in class in it.</summary>
    Public FileName, TypeName As String
End Class
