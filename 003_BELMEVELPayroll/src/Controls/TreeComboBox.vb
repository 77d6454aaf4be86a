''' <summary>
''' A drop-down list whose items are tree nodes (Nodes); SelectedValue chooses the node whose Tag
''' it is and shows its text. The "under" type box of the designation and employee loan screens.
''' </summary>
Public Class TreeComboBox
    Inherits ComboBox

    Private ReadOnly mTree As New TreeView
    Private mSelectedValue As Object

    Public ReadOnly Property Nodes As TreeNodeCollection
        Get
            Return mTree.Nodes
        End Get
    End Property

    Public Shadows Property SelectedValue As Object
        Get
            Return mSelectedValue
        End Get
        Set(ByVal value As Object)
            mSelectedValue = value
            For Each node As TreeNode In mTree.Nodes
                If Object.Equals(node.Tag, value) Then Me.Text = node.Text
            Next
        End Set
    End Property

    ''' <summary>Lists the nodes' texts when the list drops down.</summary>
    Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
        Items.Clear()
        For Each node As TreeNode In mTree.Nodes
            Items.Add(node.Text)
        Next
        MyBase.OnDropDown(e)
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If SelectedIndex >= 0 AndAlso SelectedIndex < mTree.Nodes.Count Then mSelectedValue = mTree.Nodes(SelectedIndex).Tag
        MyBase.OnSelectedIndexChanged(e)
    End Sub

End Class
