''' <summary>
''' Single-method contract that returns an integer company key.
''' </summary>
Public Interface IActiveCompany

    Function GetCompanyKey() As Integer

End Interface
