Namespace Components.Controls
    ''' <summary>
    ''' The rows of a MyList, in display order. Adding, replacing or removing a row raises
    ''' ControlAdded, ControlChanged or ControlRemoved so the list lays itself out again.
    ''' </summary>
    Public Class IRowCollection
        Inherits System.Collections.ObjectModel.Collection(Of IRow)

        Public Event ControlAdded(ByVal sender As Object, ByVal e As RowEventArgs)
        Public Event ControlChanged(ByVal sender As Object, ByVal e As RowEventArgs)
        Public Event ControlRemoved(ByVal sender As Object, ByVal e As RowEventArgs)

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As IRow)
            MyBase.InsertItem(index, item)
            RaiseEvent ControlAdded(Me, New RowEventArgs(item))
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As IRow)
            MyBase.SetItem(index, item)
            RaiseEvent ControlChanged(Me, New RowEventArgs(item))
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim row As IRow = Me(index)
            MyBase.RemoveItem(index)
            RaiseEvent ControlRemoved(Me, New RowEventArgs(row))
        End Sub
    End Class
End Namespace
