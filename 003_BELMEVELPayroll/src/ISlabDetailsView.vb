''' <summary>
''' The child list of SlabDetailsView rows under their owner.
''' </summary>
Public Interface ISlabDetailsView
    Inherits IBaseChildView
End Interface
