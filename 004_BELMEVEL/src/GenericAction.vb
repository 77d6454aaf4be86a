' COM-visible relay to the IWebBrowserAction given at construction: Navigate passes the URL on,
' and Execute turns "Close" into DoClose and "Save" into Save. Any other text does nothing.
Imports System.Runtime.InteropServices

<ComVisible(True)> _
Public Class GenericAction
    Implements IGenericAction
    Private myOwner As IWebBrowserAction

    Public Sub New(ByVal ownerForm As IWebBrowserAction)
        myOwner = ownerForm
    End Sub

    Public Sub Navigate(ByVal url As String) Implements BELMEVEL.IGenericAction.Navigate
        myOwner.Navigate(url)
    End Sub

    Public Sub Execute(ByVal data As String, ByVal e As Object) Implements IGenericAction.Execute
        Select Case data
            Case "Close"
                myOwner.DoClose()
            Case "Save"
                myOwner.Save()
        End Select
    End Sub

End Class
