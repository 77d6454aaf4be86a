''' <summary>
''' Child view of the ILCTransactionDetails rows that belong to one owner entity.
''' </summary>
Public Interface ILCTransactionDetailsView
    Inherits IBaseChildView
    ''' <summary>A new ILCTransactionDetails row of the view.</summary>
    Function GetNewEntity() As IBaseEntity
End Interface
