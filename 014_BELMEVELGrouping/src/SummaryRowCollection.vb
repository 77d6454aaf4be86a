''' <summary>
''' A plain list of objects that adds nothing to List(Of Object).
''' </summary>
Public Class SummaryRowCollection
    Inherits List(Of Object)

End Class
