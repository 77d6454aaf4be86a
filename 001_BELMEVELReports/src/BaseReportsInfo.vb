''' <summary>
''' Titles of the report windows, as shown on the window and printed above the report.
''' </summary>
Public NotInheritable Class BaseReportsInfo
    Public Const SERIAL_NUMBER_DETAILS As String = "Serial Number Details"
End Class
