''' <summary>
''' The working context of the reports: the cost centre the user works in.
''' </summary>
Public NotInheritable Class Base
    ''' <summary>The user's cost centre; Integer.MinValue when none is chosen.</summary>
    Public Shared Property CostcentreId As Integer = Integer.MinValue
End Class
