' Declares a Phone List report for contacts through its ReportAddIn attribute, and exposes it to
' the report system as an ISmartReport.
Imports BELMEVEL.Reports

<ReportAddIn("Phone List", "", "SmartList", "Contacts", _
  "66d128b2-c0fe-4b2d-b066-2adb952fa4c5", "1", "Valnerex")> _
Public Class xrPhoneList
	Implements ISmartReport

	Private Function AttachPassword(ByVal s As String) As String
		Return Nothing
	End Function

	Private Sub xrPhoneList_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
	End Sub

End Class
