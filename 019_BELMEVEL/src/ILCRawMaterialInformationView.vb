''' <summary>
''' Child view of the ILCRawMaterialInformation rows that belong to one owner entity.
''' </summary>
Public Interface ILCRawMaterialInformationView
    Inherits IBaseChildView
End Interface
