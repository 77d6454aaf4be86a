''' <summary>The views ComponentFactory.CreateView makes.</summary>
Public Enum ViewType
    EmployeeView
    EmployeeClassDetailsView
    ClassView
End Enum
