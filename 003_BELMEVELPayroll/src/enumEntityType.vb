''' <summary>
''' The payroll entity kinds the entity views are built for. Guess: the views only pass the kind on
''' as a number, so the values are simply in order.
''' </summary>
Public Enum enumEntityType
    EmployeeClass = 1
    EmployeeClassDetails
    EmployeeLoan
End Enum
