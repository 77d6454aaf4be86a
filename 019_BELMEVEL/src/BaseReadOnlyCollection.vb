Imports System.Collections.ObjectModel
Imports S = BELMEVEL.AppSettings
Partial Public Class BaseReadOnlyCollection(Of T)
    Inherits ReadOnlyCollection(Of T)


End Class
