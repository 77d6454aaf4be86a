' Declares a modal dialog contract on Windows Forms types, with an owner form and a
' QuitUnConditionally flag.
Option Explicit On 

Namespace Transaction
Public Interface IBaseDialog
    Function ShowDialog() As DialogResult
    Property Owner() As Form
    Property QuitUnConditionally() As Boolean
End Interface
End Namespace
