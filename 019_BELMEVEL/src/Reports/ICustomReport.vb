' A report contract that adds a parameterless Show to the members of IReport.
Namespace Reports
Public Interface ICustomReport
    Inherits IReport
    Sub Show()
End Interface
End Namespace
