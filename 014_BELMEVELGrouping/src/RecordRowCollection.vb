''' <summary>
''' Holds the records that fall under a group; Engine adds each matching record here and later walks
''' them to combine summaries.
''' </summary>
Public Class RecordRowCollection
    Inherits List(Of Object)

End Class
