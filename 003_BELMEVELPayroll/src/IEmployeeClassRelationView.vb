''' <summary>
''' IEmployeeClassRelationView (members as its implementers declare them).
''' </summary>
Public Interface IEmployeeClassRelationView
    Inherits IBaseChildView
End Interface
