''' <summary>
''' Totals over the entity collections.
''' </summary>
Friend Module MyModule

    ''' <summary>
    ''' The sum of the detail lines' amounts. The voucher-type abbreviation, the hidden-line flag
    ''' and the deemed-positive side name the caller's context; every line counts.
    ''' </summary>
    Friend Function GetTotalAmount(ByVal details As AdditionalDetails, Optional ByVal abbr As String = Nothing, Optional ByVal includeHidden As Boolean = False, Optional ByVal isDeemedPositive As Boolean = False) As Decimal
        Dim total As Decimal = 0
        For Each detail As BELMEVEL.IAdditionalDetail In details
            total += detail.Amount
        Next
        Return total
    End Function

End Module
