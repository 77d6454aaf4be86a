''' <summary>
''' Hands a report's options dialog the ICustomize of its report window.
''' </summary>
Public NotInheritable Class RepCustFact
    Public Shared Function GetInstance(ByVal windowID As String) As ICustomize
        Return New LedgerListCustomize(windowID)
    End Function
End Class
