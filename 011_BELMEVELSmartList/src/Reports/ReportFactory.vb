Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' Finds the report add-ins (classes marked with ReportAddIn) and their attributes.
    ''' </summary>
    Public NotInheritable Class ReportFactory
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The add-in attribute of a report class, by the report interfaces it implements; all
        ''' Nothing when the class has no ReportAddIn attribute.
        ''' </summary>
        Public Shared Function GetAddInAttribute(ByVal reportType As Type) As ReportAddInAttributes
            Dim result As New ReportAddInAttributes
            Dim ra = DirectCast(Attribute.GetCustomAttribute(reportType, GetType(ReportAddInAttribute)), ReportAddInAttribute)
            If ra Is Nothing Then Return result
            If GetType(ISmartListReport).IsAssignableFrom(reportType) Then result.SmartList = New SmartListReportAddInAttribute(ra)
            If GetType(IPivotReport).IsAssignableFrom(reportType) Then result.Pivot = New PivotReportAddInAttribute(ra)
            If GetType(ISmartReport).IsAssignableFrom(reportType) Then result.Smart = New SmartReportAddInAttribute(ra)
            Return result
        End Function

        ''' <summary>
        ''' The add-in classes of an assembly that implement the given report interface, in
        ''' title order.
        ''' </summary>
        Public Shared Function GetAddIns(ByVal asm As Reflection.Assembly, ByVal reportInterface As Type) As List(Of Type)
            Return asm.GetTypes().Where(Function(t) Not t.IsAbstract AndAlso reportInterface.IsAssignableFrom(t) AndAlso Attribute.IsDefined(t, GetType(ReportAddInAttribute), False)) _
                .OrderBy(Function(t) DirectCast(Attribute.GetCustomAttribute(t, GetType(ReportAddInAttribute)), ReportAddInAttribute).Title).ToList()
        End Function
    End Class
End Namespace
