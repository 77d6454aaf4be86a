''' <summary>
''' Child view of the ILCIndentInformation rows that belong to one owner entity.
''' </summary>
Public Interface ILCIndentInformationView
    Inherits IBaseChildView
End Interface
