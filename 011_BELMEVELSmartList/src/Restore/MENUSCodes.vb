Namespace Global.BELMEVEL
    ''' <summary>
    ''' Codes of the menu entries whose windows open as tabs.
    ''' </summary>
    Public NotInheritable Class MENUSCodes
        Private Sub New()
        End Sub

        Public Const RESTORE_DATA As String = "RESTORE_DATA"
    End Class
End Namespace
