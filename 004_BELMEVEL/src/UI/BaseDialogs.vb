Option Strict On
Option Explicit On

Imports System.Windows.Forms

Namespace UI
''' <summary>
''' Common base for dialogs; it adds no members of its own.
''' </summary>
Public Class BaseDialogs
    Inherits System.Windows.Forms.Form

End Class
End Namespace
