''' <summary>
''' Validity of an employee category (IEmployeeCategory.Validity). No caller names a member yet.
''' </summary>
Public Enum eValidity
    None = 0
End Enum
