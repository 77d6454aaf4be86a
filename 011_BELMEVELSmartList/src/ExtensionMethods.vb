Module ExtensionMethods

#Region "Report Extensions"

	''' <summary>
	''' Returns the name of the report.
	''' </summary>
	<System.Runtime.CompilerServices.Extension()> _
	Friend Function GetName(ByVal isl As BELMEVEL.Reports.ISmartListReport) As String
		Dim value As String
		' An extension method can be called on Nothing, so a missing report yields an empty name
		' instead of an exception.
		If isl Is Nothing Then
			value = ""
		Else
			value = isl.SmartListName
		End If
		Return value
	End Function

	''' <summary>
	''' Return the ReportAddInAttribute associated with the ISmartListReport.
	''' </summary>
	<System.Runtime.CompilerServices.Extension()> _
	Friend Function GetReportAddInAttribute(ByVal isl As BELMEVEL.Reports.ISmartListReport) As ReportAddInAttribute
		' GetType reads the concrete runtime class, not the interface; unlike GetName, a Nothing
		' report throws here.
		Return BELMEVEL.Reports.ReportFactory.GetAddInAttribute(isl.GetType).SmartList
	End Function

	''' <summary>
	''' Return the ReportAddInAttribute associated with the IPivotReport.
	''' </summary>
	<System.Runtime.CompilerServices.Extension()> _
	Friend Function GetReportAddInAttribute(ByVal isl As BELMEVEL.Reports.IPivotReport) As ReportAddInAttribute
		' The overload is picked by the argument's declared type, so an IPivotReport reference
		' always reads the Pivot part.
		Return BELMEVEL.Reports.ReportFactory.GetAddInAttribute(isl.GetType).Pivot
	End Function

	''' <summary>
	''' Return the ReportAddInAttribute associated with the ISmartReport.
	''' </summary>
	<System.Runtime.CompilerServices.Extension()> _
	Friend Function GetReportAddInAttribute(ByVal isl As BELMEVEL.Reports.ISmartReport) As ReportAddInAttribute
		Return BELMEVEL.Reports.ReportFactory.GetAddInAttribute(isl.GetType).Smart
	End Function

#End Region

End Module
