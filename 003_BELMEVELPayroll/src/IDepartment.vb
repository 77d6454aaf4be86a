''' <summary>
''' A department an employee or a formula belongs to.
''' </summary>
Public Interface IDepartment
    Inherits IBaseMasterEntity
    Property Name() As String
End Interface
