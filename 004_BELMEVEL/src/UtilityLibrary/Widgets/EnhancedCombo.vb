Namespace Global.UtilityLibrary.Widgets
    ''' <summary>
    ''' A combo box that keeps a data value (such as a record ID) with each item, as ItemData of
    ''' the item's index.
    ''' </summary>
    Public Class EnhancedCombo
        Inherits ComboBox

        Private ReadOnly mItemData As New Dictionary(Of Object, Object)

        Public Property ItemData(ByVal index As Integer) As Object
            Get
                Dim value As Object = Nothing
                mItemData.TryGetValue(Items(index), value)
                Return value
            End Get
            Set(ByVal value As Object)
                mItemData(Items(index)) = value
            End Set
        End Property

        ''' <summary>
        ''' Adds an item with its data value and returns its index.
        ''' </summary>
        Public Function AddItem(ByVal item As Object, ByVal data As Object) As Integer
            Dim index As Integer = Items.Add(item)
            ItemData(index) = data
            Return index
        End Function
    End Class
End Namespace
