''' <summary>
''' Helpers the stock item screen calls on its lists.
''' </summary>
Public NotInheritable Class UtilityMember
    ''' <summary>
    ''' Keeps a list's selection on the item whose text is the one typed, searching from the item
    ''' at startIndex; the selection stays when no item matches.
    ''' </summary>
    Public Shared Sub ComboBoxSelectionChanged(ByVal text As String, ByVal startIndex As Integer, ByVal cmb As ComboBox)
        Dim i As Integer = cmb.FindStringExact(text, startIndex - 1)
        If i >= 0 Then cmb.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Shows each toolbar key that has an icon with its icon and its text.
    ''' </summary>
    Public Shared Sub UpdateToolbarText(ByVal toolbar As ToolStrip)
        For Each item As ToolStripItem In toolbar.Items
            If item.Image IsNot Nothing Then item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        Next
    End Sub

    ''' <summary>
    ''' Number conversions.
    ''' </summary>
    Public NotInheritable Class NumberSet
        ''' <summary>
        ''' The number as a Double, the type a Decimal is built from without ambiguity.
        ''' </summary>
        Public Shared Function ToSystemDecimal(ByVal value As Decimal) As Double
            Return CDbl(value)
        End Function
    End Class
End Class
