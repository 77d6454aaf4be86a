''' <summary>
''' The error message a payroll master form last reported. The forms clear it before each command
''' (new, save, delete, cancel).
''' </summary>
Public Module ReportError
    Public ErrorMessage As String = ""

    Public Sub ClearErrorMessage()
        ErrorMessage = ""
    End Sub
End Module
