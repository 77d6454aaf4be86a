''' <summary>
''' The working context of the reports: the cost centre the user works in.
''' </summary>
Public NotInheritable Class Base
    ''' <summary>The user's cost centre; Integer.MinValue when none is chosen. The program works in the first one (as 012's General.CostCentreID).</summary>
    Public Shared Property CostcentreId As Integer = 1
End Class
