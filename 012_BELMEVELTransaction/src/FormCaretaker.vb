''' <summary>
''' Keeps count of the voucher windows open per voucher type, so each window gets its own
''' number in its window id.
''' </summary>
Public Module FormCaretaker
    Private ReadOnly counts As New Dictionary(Of String, Integer)

    ''' <summary>Guess: the window's numbering for the voucher type: {type, "", number of windows of that type opened}.</summary>
    Public Function GetNumber(ByVal voucherTypeAbbr As String) As String()
        If String.IsNullOrEmpty(voucherTypeAbbr) Then Return Nothing
        Dim n As Integer = 0
        counts.TryGetValue(voucherTypeAbbr, n)
        n += 1
        counts(voucherTypeAbbr) = n
        Return New String() {voucherTypeAbbr, "", CStr(n)}
    End Function
End Module
