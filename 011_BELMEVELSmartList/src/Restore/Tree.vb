Namespace Global.WCLcs.SML.Lib
    ''' <summary>
    ''' The tabs of the main window's menu tree that are open, by menu code; the host window
    ''' follows TabOpened/TabClosed to show them.
    ''' </summary>
    Public NotInheritable Class Tree
        Private Sub New()
        End Sub

        Private Shared ReadOnly openTabs As New HashSet(Of String)

        Public Shared Event TabOpened(ByVal menuCode As String, ByVal activate As Boolean)
        Public Shared Event TabClosed(ByVal menuCode As String)

        Public Shared Function IsTabOpen(ByVal menuCode As String) As Boolean
            Return openTabs.Contains(menuCode)
        End Function

        ''' <summary>
        ''' Opens the menu entry's tab unless it is open already.
        ''' </summary>
        Public Shared Sub OpenTabIfNotOpened(ByVal menuCode As String, ByVal activate As Boolean)
            If openTabs.Add(menuCode) Then RaiseEvent TabOpened(menuCode, activate)
        End Sub

        ''' <summary>
        ''' Closes the menu entry's tab if it is open.
        ''' </summary>
        Public Shared Sub CloseTabIfOpened(ByVal menuCode As String)
            If openTabs.Remove(menuCode) Then RaiseEvent TabClosed(menuCode)
        End Sub
    End Class
End Namespace
