''' <summary>
''' Child view of the ILCCostingDetails rows that belong to one owner entity.
''' </summary>
Public Interface ILCCostingDetailsView
    Inherits IBaseChildView
End Interface
