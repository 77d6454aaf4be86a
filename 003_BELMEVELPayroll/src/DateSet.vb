''' <summary>
''' Date literals for the payroll SQL text: FormatDateNew gives a quoted literal that the
''' queries put in as it is ('yyyy-MM-dd'); ToDate gives the date (and time when asked) unquoted.
''' </summary>
Public Class DateSet

    Public Shared Function FormatDateNew(ByVal value As Date) As String
        Return "'" & value.ToString("yyyy-MM-dd") & "'"
    End Function

    ''' <summary>Guess from the callers: the flag asks for the time of day as well.</summary>
    Public Shared Function ToDate(ByVal value As Date, Optional ByVal withTime As Boolean = False) As String
        Return value.ToString(If(withTime, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"))
    End Function

End Class
