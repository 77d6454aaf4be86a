''' <summary>
''' Shared constants: a double-quote character and the name Tally gives its primary group.
''' </summary>
Module modGlobal
    Public Const QUOTE As Char = Chr(34)
    Public Const PRIMARY As String = Chr(4) & " Primary"

End Module
