''' <summary>
''' Helpers for the SQL the report dialogs put together: quoting, joining words and the names
''' of the primary groups.
''' </summary>
Public NotInheritable Class SQL
    ''' <summary>Joins two conditions, either may hold.</summary>
    Public Const AndOrOr As String = " OR "

    ''' <summary>The text as a quoted SQL string (T-SQL takes double-quoted text as a name), embedded quotes doubled.</summary>
    Public Shared Function DoubleQ(ByVal text As String) As String
        Return "'" & text.Replace("'", "''") & "'"
    End Function

    ''' <summary>Names of the primary groups.</summary>
    Public NotInheritable Class Group
        Public Const BANK As String = "Bank Accounts"
        Public Const CASH As String = "Cash-in-hand"
        Public Const DEBTORS As String = "Sundry Debtors"
        Public Const CREDITORS As String = "Sundry Creditors"
        Public Const EXPENCES As String = "Direct Expenses"
        Public Const CONSUMABLES As String = "Consumables"
    End Class
End Class
