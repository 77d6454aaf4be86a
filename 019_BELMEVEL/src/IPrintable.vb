''' <summary>
''' A single method for objects that can send themselves to print.
''' </summary>
Public Interface IPrintable
    Sub Print()
End Interface
