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

    ''' <summary>Tells the user the message.</summary>
    Public Sub ShowUserMessage()
        MessageBox.Show(Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Class
