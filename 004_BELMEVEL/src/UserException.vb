''' <summary>
''' An error the user caused (wrong or missing input), reported to them as a message rather than
''' as a fault; Kind says what was wrong.
''' </summary>
Public Class UserException
    Inherits Exception

    Public Enum DataException
        GridDataException
    End Enum

    Public ReadOnly Property Kind As DataException

    Public Sub New(ByVal kind As DataException, ByVal message As String)
        MyBase.New(message)
        Me.Kind = kind
    End Sub
End Class
