''' <summary>
''' Entry listed among the reports, given by name, section, unique identifier and its list of views.
''' </summary>
Public Interface ISmartList

    Function Name() As String
    Function Section() As String
    Function UniqueIdentifier() As String
    Function GetViewsList() As System.Collections.IList

End Interface
