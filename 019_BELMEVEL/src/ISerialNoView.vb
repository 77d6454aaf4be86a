''' <summary>
''' Child view of the ISerialNo rows that belong to one owner entity.
''' </summary>
Public Interface ISerialNoView
    Inherits IBaseChildView
End Interface
