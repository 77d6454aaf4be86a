''' <summary>
''' IEmployeeClassRelationView (members as its implementers declare them).
''' </summary>
Public Interface IEmployeeClassRelationView
    Inherits IBaseChildView
    ''' <summary>The employee that owns these relations.</summary>
    ReadOnly Property OwnerView() As IEmployee
    ''' <summary>The relations as XML (inside the employee's XML).</summary>
    Function GetXML() As String
End Interface
