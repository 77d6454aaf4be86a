''' <summary>
''' Master view over attributes that also creates new IAttributes instances.
''' </summary>
Public Interface IAttributesView
    Inherits IBaseMasterView

    Function CreateAttribute() As IAttributes

End Interface
