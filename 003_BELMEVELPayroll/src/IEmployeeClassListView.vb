''' <summary>
''' IEmployeeClassListView (members as its implementers declare them).
''' </summary>
Public Interface IEmployeeClassListView
    Inherits IBaseChildView
    ''' <summary>A new class list row owned by this view.</summary>
    Function CreateNew() As IEmployeeClassList
End Interface
