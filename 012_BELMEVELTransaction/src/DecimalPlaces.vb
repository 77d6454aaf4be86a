''' <summary>Decimal places shown for amounts in the voucher lists.</summary>
Public Module DecimalPlaces
    Public Const Amount As Integer = 2
End Module
