''' <summary>
''' Number formats for reading saved XML: the invariant format it is written in, and the current
''' culture's format older files may have been written in.
''' </summary>
Public Module Globals

    Public Function FormatterForXMLLoad(ByVal entity As Object) As IFormatProvider
        Return Globalization.CultureInfo.InvariantCulture.NumberFormat
    End Function

    ''' <summary>Whether the POS screen shows its quick item buttons ("YES"/"NO").</summary>
    Public POS_ShowItems As String = "YES"

    ''' <summary>Decimal places amounts are rounded to.</summary>
    Public CurrencyRoundOffNumber As Integer = 2

    ''' <summary>Guess: whether opening balances may still be changed once vouchers are entered (not allowed).</summary>
    Public Function IsOpeningAllowedAfterTransactions() As Boolean
        Return False
    End Function

    Public Function FormatterForCompatibility() As IFormatProvider
        Return Globalization.CultureInfo.CurrentCulture.NumberFormat
    End Function

End Module
