''' <summary>
''' What the setup assistant's pages tell about the new company (name = value), shown on its
''' completion page.
''' </summary>
Public Class Information
    Public Shared ReadOnly Collected As New Hashtable

    Public Shared Sub CollectInformation(ByVal name As String, ByVal value As String)
        Collected(name) = value
    End Sub
End Class
