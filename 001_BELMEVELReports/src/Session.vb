''' <summary>
''' The report session's shared services for report windows that have no BaseReports behind
''' them: opening the options dialog of a report's options.
''' </summary>
Public NotInheritable Class Session
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Opens the options dialog made for the type of options (the dialog whose constructor takes
    ''' them first) on the given tab, over owner; on OK the dialog writes its values back into options
    ''' and the reports showing them are refreshed.
    ''' </summary>
    Public Shared Sub CustomizeReportOptions(ByVal owner As Form, ByVal options As Object, ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)
        If options Is Nothing Then Return
        ' The options' own dialog (ParamX: DlgCRX) first, when there is one.
        For Each t As Type In GetType(Session).Assembly.GetTypes().OrderByDescending(Function(x) x.Name.Equals("DlgCR" & options.GetType().Name.Replace("Param", ""), StringComparison.OrdinalIgnoreCase))
            If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract Then Continue For
            For Each ctor As Reflection.ConstructorInfo In t.GetConstructors()
                Dim ps As Reflection.ParameterInfo() = ctor.GetParameters()
                If ps.Length = 0 OrElse ps(0).ParameterType IsNot options.GetType() Then Continue For
                Dim args(ps.Length - 1) As Object
                args(0) = options
                For i As Integer = 1 To ps.Length - 1
                    Select Case ps(i).Name
                        Case "strWindowID" : args(i) = If(TypeOf owner Is IWindowID, CType(owner, IWindowID).GetWindowID(), "")
                        Case "eTab" : args(i) = eTab
                        Case "iUserTabIndex" : args(i) = iUserTabIndex
                        Case "selectControl" : args(i) = selectControl
                        Case Else : args(i) = If(ps(i).IsOptional, ps(i).DefaultValue, Nothing)
                    End Select
                Next
                Using dlg As Form = CType(ctor.Invoke(args), Form)
                    If TypeOf dlg Is IReportCustomizeDialog Then CType(dlg, IReportCustomizeDialog).UpdateControls(options)
                    If dlg.ShowDialog(owner) = DialogResult.OK AndAlso TypeOf dlg Is IReportCustomizeDialog Then
                        CType(dlg, IReportCustomizeDialog).UpdateReportParameters()
                        ' The options changed: the report windows showing them are built again.
                        If TypeOf options Is ReportOptionsBase Then CType(options, ReportOptionsBase).IsDirty = True
                        For Each report As IReportForm In Application.OpenForms.OfType(Of BaseReports)().Where(Function(f) f.Options Is options).ToArray()
                            report.RefreshReport(report)
                        Next
                    End If
                End Using
                Return
            Next
        Next
    End Sub

End Class
