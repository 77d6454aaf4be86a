''' <summary>
''' The list of designations the designation master works on.
''' </summary>
Public Interface IDesignationView
    Inherits IBaseMasterView
End Interface
