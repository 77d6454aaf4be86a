''' <summary>
''' Child view of the ILCTransactionDetails rows that belong to one owner entity.
''' </summary>
Public Interface ILCTransactionDetailsView
    Inherits IBaseChildView
End Interface
