''' <summary>
''' A list callers can read but not change; derived lists add and remove through the protected Items.
''' </summary>
Public Class ReadOnlyArrayList(Of T)
    Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of T)

    Protected Sub New()
        MyBase.New(New System.Collections.Generic.List(Of T))
    End Sub
End Class
