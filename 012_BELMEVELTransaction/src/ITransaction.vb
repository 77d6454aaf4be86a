''' <summary>
''' Single-member contract: implementers supply EmptyFill, which takes no arguments and returns
''' nothing.
''' </summary>
Public Interface ITransaction
    Sub EmptyFill()
End Interface
