''' <summary>
''' IEmployeeClassListView (members as its implementers declare them).
''' </summary>
Public Interface IEmployeeClassListView
    Inherits IBaseChildView
End Interface
