''' <summary>
''' Child view of the IItemAttributeSubstitute rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeSubstituteView
    Inherits IBaseChildView
End Interface
