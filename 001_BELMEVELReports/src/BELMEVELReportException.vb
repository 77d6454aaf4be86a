''' <summary>
''' A report could not be built (no data, the server failed); its message is shown to the user in
''' a message box titled after the report window.
''' </summary>
Public Class BELMEVELReportException
    Inherits ApplicationException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub

    ''' <summary>The text shown to the user of report window owner.</summary>
    Public Function GetMessage(ByVal owner As Form) As String
        Return Message
    End Function

    ''' <summary>The message box title: the report window's title.</summary>
    Public Function GetCaption(ByVal owner As Form) As String
        Return If(owner Is Nothing, "", owner.Text)
    End Function

End Class
