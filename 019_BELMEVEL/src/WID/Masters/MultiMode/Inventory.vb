' Holds one GUID text as a public constant.
Namespace WID.Masters.MultiMode
Public Class Inventory

#Region " Guid "
       ''' <summary>
       ''' The braces are part of the string.
       ''' </summary>
       Public Const StockItem As String = "{4A808F89-8F63-4367-B2B7-452ED2FBD7A9}"
#End Region

End Class
End Namespace
