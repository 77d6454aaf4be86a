''' <summary>The company's set-up values by name (setupvalues), as the reports read them.</summary>
Public Module wclMain
    ''' <summary>The set-up value named name (setupvalues.changewhat); Nothing when there is none.
    ''' connection is the company connection the caller has; the value comes from the open company.</summary>
    Public Function GiveValue(ByVal connection As Object, ByVal name As String) As Object
        Return New DBMisc().ExecuteQueryReturnField("SELECT value FROM setupvalues WHERE changewhat = @p0", name)
    End Function
End Module
