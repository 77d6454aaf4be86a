''' <summary>
''' Error carrying an ErrorCases cause and a message string that AppendToErrorString can extend.
''' </summary>
Public Interface ITPPException
    Sub AppendToErrorString(ByVal appendString As String)
#Region "Properties"
    ReadOnly Property ErrorCause() As ErrorCases
    ReadOnly Property ErrorString() As String
#End Region
End Interface
