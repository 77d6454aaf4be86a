Namespace Collections
    ''' <summary>
    ''' A hierarchy built from rows: an item whose parent key is already in the tree goes under
    ''' that item, any other at the root. Enumerating the tree yields the root items.
    ''' </summary>
    Public Class Tree
        Inherits CollectionBase

        Private mRoot As New TreeItem
        Private mAll As New Hashtable
        Public DefaultView As Object

        Public ReadOnly Property Root() As TreeItem
            Get
                Return mRoot
            End Get
        End Property

        Public Shadows Sub Clear()
            mRoot = New TreeItem
            mAll.Clear()
            List.Clear()
        End Sub

        ''' <summary>
        ''' Adds the item key/text; parentKey places it (see the class summary). The other
        ''' arguments are display settings of the original tree view and are not used here.
        ''' </summary>
        Public Function Add(ByVal key As Object, ByVal text As Object, ByVal level As Integer, ByVal expanded As Boolean, _
                            ByVal image As Integer, ByVal selectedImage As Integer, ByVal state As Integer, _
                            ByVal unused1 As Integer, ByVal unused2 As Integer, ByVal parentKey As Object, _
                            ByVal heading As Object, ByVal row As DataRow, ByVal columns() As Integer) As TreeItem
            Dim item As New TreeItem
            item.Key = key
            item.Text = text
            item.ParentKey = parentKey
            item.Row = row
            item.ImageIndex = image
            item.ImageSelectedIndex = selectedImage
            If parentKey IsNot Nothing AndAlso mAll.ContainsKey(parentKey) Then
                CType(mAll(parentKey), TreeItem).Add(item)
            Else
                mRoot.Add(item)
                List.Add(item)
            End If
            mAll(key) = item
            Return item
        End Function

        ''' <summary>
        ''' The index-th (1-based) child of parent.
        ''' </summary>
        Public Function GetItem(ByVal index As Integer, ByVal parent As TreeItem, ByVal root As TreeItem) As TreeItem
            Return parent(index - 1)
        End Function
    End Class
End Namespace
