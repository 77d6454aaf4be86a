''' <summary>
''' A window hosting a web page, as GenericAction drives it: navigate, close, save.
''' </summary>
Public Interface IWebBrowserAction
    Sub Navigate(ByVal url As String)
    Sub DoClose()
    Sub Save()
End Interface
