' Wraps a supplied list as a read-only collection by handing it to ReadOnlyCollection's
' constructor.
Imports System.Collections.ObjectModel
Imports S = BELMEVEL.AppSettings
Partial Public Class BaseReadOnlyCollection(Of T)
    Inherits ReadOnlyCollection(Of T)

    Public Sub New(ByVal list As IList(Of T))
        MyBase.New(list)
    End Sub


End Class
