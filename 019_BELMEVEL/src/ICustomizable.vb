''' <summary>
''' Opens customization at a chosen tab, with an optional user tab index and an optional control
''' passed ByRef.
''' </summary>
Public Interface ICustomizable


    Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)

End Interface
