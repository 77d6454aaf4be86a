''' <summary>A person using the program (the current user).</summary>
Public Interface IPerson
    ReadOnly Property Name() As String
End Interface
