''' <summary>
''' Child view of the ILCMaterialReceivingDetails rows that belong to one owner entity.
''' </summary>
Public Interface ILCMaterialReceivingDetailsView
    Inherits IBaseChildView
End Interface
