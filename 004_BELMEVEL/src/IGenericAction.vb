''' <summary>
''' What a hosted web page's script calls on GenericAction.
''' </summary>
Public Interface IGenericAction
    Sub Navigate(ByVal url As String)
    Sub Execute(ByVal data As String, ByVal e As Object)
End Interface
