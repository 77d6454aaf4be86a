''' <summary>Colours of the voucher grids, as OLE colour numbers (the cells' CellBKC/CellFGC).</summary>
Public Module ColorConstants
    ''' <summary>Back colour of a column header caption (system colour Control).</summary>
    Public Const ColumnHeaderCaption As Integer = -2147483633
End Module
