''' <summary>
''' Child view of the IEmployeeCategory rows that belong to one owner entity.
''' </summary>
Public Interface IEmployeeCategoryView
    Inherits IBaseChildView
End Interface
