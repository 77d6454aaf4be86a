Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>
    ''' A list with a check box on each item. Checked tells whether every item is checked, and
    ''' setting it checks or clears them all.
    ''' </summary>
    Public Class ListViewWithCheckBoxes
        Inherits ListView

        Public Sub New()
            CheckBoxes = True
            View = View.List
        End Sub

        Public Property Checked As Boolean
            Get
                Return Items.Count > 0 AndAlso CheckedItems.Count = Items.Count
            End Get
            Set(ByVal value As Boolean)
                For Each item As ListViewItem In Items
                    item.Checked = value
                Next
            End Set
        End Property
    End Class
End Namespace
