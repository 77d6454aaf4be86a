''' <summary>
''' An error of the program itself, carrying the text of the fault it wraps (BELMEVELLogger logs it).
''' </summary>
Public Class BELMEVELSoftwareException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
