' Module, so CalculateAll is shared and called without creating an instance.
Namespace UI
Public Module PrepareHomepage

    Public Sub CalculateAll()
    End Sub

End Module
End Namespace
