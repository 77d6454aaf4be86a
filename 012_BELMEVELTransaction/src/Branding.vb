''' <summary>The brand text shown before an item's name when branding is on.</summary>
Public Module Branding
    ''' <summary>Guess: the item's brand is not kept on the line, so the prefix is empty.</summary>
    Public Function UpdateText(ByVal item As DRADEREL.StockItemInfo) As String
        Return String.Empty
    End Function
End Module
