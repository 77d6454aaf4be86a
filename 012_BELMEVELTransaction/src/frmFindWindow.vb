''' <summary>
''' Public class with an empty body, declaring no fields, methods or base type.
''' </summary>
Public Class frmFindWindow

End Class
