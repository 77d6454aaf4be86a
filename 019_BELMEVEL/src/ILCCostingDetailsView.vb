''' <summary>
''' Child view of the ILCCostingDetails rows that belong to one owner entity.
''' </summary>
Public Interface ILCCostingDetailsView
    Inherits IBaseChildView
    ''' <summary>A new ILCCostingDetails row of the view.</summary>
    Function GetNewEntity() As IBaseEntity
End Interface
