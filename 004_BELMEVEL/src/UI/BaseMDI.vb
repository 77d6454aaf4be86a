' A plain Form subclass that adds no members or behaviour.
Option Strict On
Option Explicit On

Namespace UI
Public Class BaseMDI
    Inherits System.Windows.Forms.Form

End Class
End Namespace
