''' <summary>
''' Numbers of the string resources (ResString) the reports' titles use. Guess from
''' frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public NotInheritable Class TPPAPIResources
    Private Sub New()
    End Sub

    ''' <summary>The name of the module the report belongs to.</summary>
    Public Const MODULE_NAME As Integer = 1
End Class
