''' <summary>
''' The program's settings strings (language, ...) with their defaults, one editor shared by all.
''' </summary>
Public Class StringLiteralEditor
    Private Shared ReadOnly mInstance As New StringLiteralEditor
    Private ReadOnly mValues As New Dictionary(Of StringElements, String) From {{StringElements.Language, "English"}}

    Public Shared ReadOnly Property Instance() As StringLiteralEditor
        Get
            Return mInstance
        End Get
    End Property

    Public Function GetString(ByVal element As StringElements) As String
        Return mValues(element)
    End Function

    Public Sub SetString(ByVal element As StringElements, ByVal value As String)
        mValues(element) = value
    End Sub
End Class
