Imports System.Runtime.CompilerServices

''' <summary>
''' Text helpers used as methods of String.
''' </summary>
Public Module StringExtension
    ''' <summary>The text as a constant's name: upper case, spaces as underscores ("My Co" gives "MY_CO").</summary>
    <Extension()> _
    Public Function ToConstantName(ByVal text As String) As String
        Return Replace(text, " ", "_").ToUpper()
    End Function
End Module
