Namespace Collections
    ''' <summary>
    ''' One node of a Tree: its key, text, images, source row and child nodes. Enumerating it
    ''' yields its children.
    ''' </summary>
    Public Class TreeItem
        Inherits CollectionBase

        Public Key As Object
        Public Text As Object
        Public ParentKey As Object
        Public Row As DataRow
        Public ImageIndex As Integer
        Public ImageSelectedIndex As Integer

        Public Function Add(ByVal item As TreeItem) As Integer
            Return List.Add(item)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeItem
            Get
                Return CType(List(index), TreeItem)
            End Get
        End Property
    End Class
End Namespace
