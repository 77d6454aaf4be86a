Namespace SmartFramework.SystemData
    ''' <summary>
    ''' The company's set-up values by name (setupvalues: changewhat = value), as the setup
    ''' assistant stored them.
    ''' </summary>
    Public NotInheritable Class SAParameter
        Private Sub New()
        End Sub

        ''' <summary>The value as a number; 0 when it is not set or there is no company yet.</summary>
        Public Shared Function GetInt(ByVal name As String) As Integer
            If String.IsNullOrEmpty(GetDatabase()) Then Return 0
            Dim value As Object = cDBMisc.ExecuteQueryReturnField("SELECT value FROM setupvalues WHERE changewhat = @p0", name)
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return CInt(value)
        End Function
    End Class
End Namespace
