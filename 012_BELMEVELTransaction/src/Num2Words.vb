''' <summary>
''' Spells amounts in words, counting in thousands, lakhs and crores; for example, 345 gives
''' "Three Hundred and Forty Five Only" and 1234.50 "Rupees One Thousand Two Hundred and Thirty
''' Four And Fifty Only" (the paise after And).
''' </summary>
Public Class Num2Words
    ''' <summary>
    ''' Filled for 1–19 and the tens 20–90; AmtCnvrt never needs the other slots for non-negative
    ''' input.
    ''' </summary>
    Dim mNos() As String
    Public Sub New()
        Call FillNumbers()
    End Sub

    Public Function Convert(ByVal pAmount As Decimal) As String
        Dim rupees As Integer = CInt(Math.Truncate(pAmount))
        ' Paise are the fraction times 100, rounded, so 1234.50 gives 1234 and 50; CInt overflows
        ' once the rupee part passes the Int32 range.
        Dim paise As Integer = CInt(Math.Round((pAmount - rupees) * 100))
        Dim lResult As String = AmtCnvrt(rupees, "")

        ' Rupees and the And part appear only when paise are nonzero.
        If paise <> 0 Then lResult = "Rupees " & lResult & " And " & AmtCnvrt(paise, "")

        ' Splitting and rejoining drops the double and trailing spaces left by empty parts: 300
        ' gives "Three Hundred Only", and 0 gives just "Only".
        Return String.Join(" ", (lResult & " Only").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Public Function Convert(ByVal pAmount As Decimal, ByVal Symbol As String, ByVal DecimalSymbol As String) As String
        ' Integer division reduces the amount to a whole number, so paise are never spelled and a
        ' fixed 00 is written after DecimalSymbol.
        pAmount = pAmount \ 1
        Return Symbol & " " & Convert(pAmount) & " " & DecimalSymbol & "00"
    End Function

    Private Function AmtCnvrt(ByVal pNo As Integer, ByVal pStr As String) As String
        Dim lString As String = If(pNo < 20, mNos(pNo), If(pNo < 100, mNos((pNo \ 10) * 10), ""))

        If pNo = 0 Then
            Return ""
        End If
        If pNo < 20 Then
            Return (pStr & lString)
        End If
        If pNo < 100 Then
            Return (lString & " " & AmtCnvrt((pNo Mod 10), pStr))
        End If
        If pNo < 1000 Then
            ' "and" follows Hundred only when a remainder exists: 345 has it, 300 does not.
            Return (AmtCnvrt(pNo \ 100, pStr) & " Hundred " & If(pNo Mod 100 = 0, "", "and ") & AmtCnvrt(pNo Mod 100, pStr))
        End If
        ' Indian grouping: 1234567 is below a crore, so it splits into 12 lakh and 34567, spelled
        ' "Twelve Lakh Thirty Four Thousand Five Hundred and Sixty Seven".
        If pNo < 100000 Then
            Return (AmtCnvrt(pNo \ 1000, pStr) & " Thousand " & AmtCnvrt(pNo Mod 1000, pStr))
        End If
        If pNo < 10000000 Then
            Return (AmtCnvrt(pNo \ 100000, pStr) & " Lakh " & AmtCnvrt(pNo Mod 100000, pStr))
        End If

        Return (AmtCnvrt(pNo \ 10000000, pStr) & " Crore " & AmtCnvrt(pNo Mod 10000000, pStr))
    End Function

    Private Sub FillNumbers()
        ReDim mNos(99)

        mNos(0) = ""
        mNos(1) = "One"
        mNos(2) = "Two"
        mNos(3) = "Three"
        mNos(4) = "Four"
        mNos(5) = "Five"
        mNos(6) = "Six"
        mNos(7) = "Seven"
        mNos(8) = "Eight"
        mNos(9) = "Nine"
        mNos(10) = "Ten"
        mNos(11) = "Eleven"
        mNos(12) = "Twelve"
        mNos(13) = "Thirteen"
        mNos(14) = "Fourteen"
        mNos(15) = "Fifteen"
        mNos(16) = "Sixteen"
        mNos(17) = "Seventeen"
        mNos(18) = "Eighteen"
        mNos(19) = "Nineteen"
        mNos(20) = "Twenty"
        mNos(30) = "Thirty"
        mNos(40) = "Forty"
        mNos(50) = "Fifty"
        mNos(60) = "Sixty"
        mNos(70) = "Seventy"
        mNos(80) = "Eighty"
        mNos(90) = "Ninety"
    End Sub
End Class
