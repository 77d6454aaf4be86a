Namespace Global.DRADEREL
    ''' <summary>Date and number helpers the voucher screens use.</summary>
    Public Class Utilities
        ''' <summary>The day of the week of d: style 1 the full name, otherwise the short name.</summary>
        Public Shared Function DayofWeek(ByVal style As Integer, ByVal d As Date) As String
            Return d.ToString(If(style = 1, "dddd", "ddd"))
        End Function

        ''' <summary>Number helpers.</summary>
        Public Class Numbers
            Private ReadOnly mValue As Decimal

            Public Sub New(ByVal value As Decimal)
                mValue = value
            End Sub

            ''' <summary>a / b; zero when b is zero.</summary>
            Public Shared Function Divide(ByVal a As Decimal, ByVal b As Decimal) As Numbers
                Return New Numbers(If(b = 0, 0D, a / b))
            End Function

            ''' <summary>
            ''' The number with the given decimals; Guess: the other two are FormatNumber's leading-digit
            ''' and parentheses-for-negatives switches (0: off).
            ''' </summary>
            Public Overloads Function ToString(ByVal decimals As Integer, ByVal leadingDigit As Integer, ByVal parens As Integer) As String
                Return FormatNumber(mValue, decimals, If(leadingDigit = 0, TriState.UseDefault, TriState.True), If(parens = 0, TriState.False, TriState.True), TriState.False)
            End Function
        End Class
    End Class
End Namespace
