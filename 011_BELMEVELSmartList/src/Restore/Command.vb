Namespace Global.BELMEVEL.General
    ''' <summary>
    ''' One statement to run on the company database, with its parameter values by name.
    ''' </summary>
    Public Class Command
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Dictionary(Of String, Object)

        Public Sub New(ByVal commandText As String)
            Me.CommandText = commandText
        End Sub
    End Class
End Namespace
