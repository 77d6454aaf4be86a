''' <summary>
''' SQL text of the program's stored procedures, as the reports run it through SQLHelper.
''' </summary>
Public NotInheritable Class BELMEVELSql
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The call that sets the bank date of voucher detail vchId, stamped with the user. The
    ''' caller runs it as text, so the values go in as typed literals: the id as a number, the
    ''' date as yyyy-MM-dd, the user quoted. Guess: the procedure is named as the function.
    ''' </summary>
    Public Shared Function SpUpdateBankDate(ByVal vchId As String, ByVal bankDate As Date, ByVal loginID As String) As String
        Return "EXEC SpUpdateBankDate " & CLng(vchId) & ", '" & bankDate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "', '" & Replace(loginID, "'", "''") & "'"
    End Function
End Class
