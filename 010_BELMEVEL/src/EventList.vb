''' <summary>
''' A generic list that tells its listeners when items are added or removed, and disposes with
''' its owner (derived collections dispose their items in Dispose(Boolean)).
''' </summary>
Public Class EventList(Of T)
    Inherits System.Collections.ObjectModel.Collection(Of T)
    Implements IDisposable

    Public Event ItemAdded(ByVal sender As Object, ByVal item As T)
    Public Event ItemRemoved(ByVal sender As Object, ByVal item As T)

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
        MyBase.InsertItem(index, item)
        RaiseEvent ItemAdded(Me, item)
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim item As T = Me(index)
        MyBase.RemoveItem(index)
        RaiseEvent ItemRemoved(Me, item)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
