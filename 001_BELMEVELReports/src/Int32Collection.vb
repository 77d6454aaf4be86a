''' <summary>
''' A list of Int32 values tagged with the report level (row depth) it was filled for.
''' </summary>
Public Class Int32Collection
    Inherits List(Of Int32)

    Public Property Level() As Int32
End Class
