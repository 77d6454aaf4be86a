Imports System.Reflection

Imports BELMEVEL.Reports

Public Class BELMEVELPlugins
    ''' <summary>
    ''' One plug-in report with its name, description, category and supplying assembly.
    ''' </summary>
    Public Class CustomReport
        Public Name As String
        Public Description As String
        Public ReportCategory As enReportCategory
        Public Assembly As PluginAssembly
    End Class

    ''' <summary>
    ''' Shared across the application; starts as Nothing until assigned.
    ''' </summary>
    Public Shared CustomReports As List(Of CustomReport)

    ''' <summary>The plug-ins are looked for once, the first time the class is used.</summary>
    Shared Sub New()
        LoadReportPlugins()
    End Sub

    ''' <summary>
    ''' Finds the report plug-ins: the public classes of the assemblies in the program's folder
    ''' that implement ICustomReport and can be created.
    ''' </summary>
    Private Shared Sub LoadReportPlugins()
        CustomReports = New List(Of CustomReport)
        For Each file As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll")
            Dim types() As Type
            Try
                types = Reflection.Assembly.LoadFrom(file).GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types
            Catch ex As BadImageFormatException
                Continue For
            End Try
            For Each t As Type In types
                If t Is Nothing OrElse Not t.IsPublic OrElse t.IsAbstract OrElse Not GetType(ICustomReport).IsAssignableFrom(t) OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                Dim report As ICustomReport = CType(Activator.CreateInstance(t), ICustomReport)
                CustomReports.Add(New CustomReport With {.Name = If(report.GetReportDisplayName(), t.Name), .Description = report.GetReportDescription(),
                                                         .ReportCategory = report.ReportSection(), .Assembly = New PluginAssembly With {.FileName = file, .TypeName = t.FullName}})
            Next
        Next
    End Sub

    ''' <summary>A new instance of the plug-in report, handed the program's instance when it asks for it.</summary>
    Public Shared Function LoadReport(ByVal cr As CustomReport) As BELMEVEL.Reports.ICustomReport
        Dim report As ICustomReport = CType(Reflection.Assembly.LoadFrom(cr.Assembly.FileName).CreateInstance(cr.Assembly.TypeName), ICustomReport)
        If TypeOf report Is IGetBELMEVELInstance Then CType(report, IGetBELMEVELInstance).Instance(BELMEVELInstance)
        Return report
    End Function

End Class
