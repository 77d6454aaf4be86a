Option Strict On
Option Explicit On

Imports System.Windows.Forms

Namespace UI
''' <summary>
''' Common base for dialogs.
''' </summary>
Public Class BaseDialogs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Whether the dialog shows the product logo; looks only.
    ''' </summary>
    Public Property StaLogo() As Boolean

End Class
End Namespace
