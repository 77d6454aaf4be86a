''' <summary>
''' Lets a report settings dialog sync parameters and controls, and be serialized.
''' </summary>
Public Interface IReportCustomizeDialog
    Sub UpdateReportParameters()
    Sub UpdateControls(ByVal prop As Object)
    Function GetObjectToSerialize() As Object
    Function GetReportWindowID() As String
End Interface
