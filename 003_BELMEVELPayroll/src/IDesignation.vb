''' <summary>
''' A designation: a named node of the designation tree, placed under another designation.
''' </summary>
Public Interface IDesignation
    Property Name() As String
    Property AcNameUnder() As IDesignation
    ReadOnly Property Pk() As Integer
    Function Save() As Boolean
    Function Delete() As Boolean
End Interface
