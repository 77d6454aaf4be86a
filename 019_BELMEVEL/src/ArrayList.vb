' Abstract list bases built on the generic List: BaseReadOnlyArrayList must remove entities by
' integer ID and add them, BaseArrayList must remove them by GUID string.
Imports System

Public MustInherit Class BaseReadOnlyArrayList(Of T)
    Inherits ReadOnlyArrayList(Of T)

    Public MustOverride Function RemoveEntity(ByVal ID As Integer) As Boolean
    Public MustOverride Function AddEntity(ByVal obj As T) As Boolean

End Class

Public MustInherit Class BaseArrayList(Of T)
    Inherits ArrayList(Of T)

    Public MustOverride Function RemoveEntity(ByVal GUID As String) As Boolean

End Class

''' <summary>
''' Typed list base for BaseArrayList.
''' </summary>
Public Class ArrayList(Of T)
    Inherits System.Collections.Generic.List(Of T)
End Class
