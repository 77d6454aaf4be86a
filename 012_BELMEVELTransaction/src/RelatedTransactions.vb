''' <summary>
''' Returns Nothing for any voucher ID; nothing is queried.
''' </summary>
Public Class RelatedTransactions

    Public Function DisplayRelatedTransactions(ByVal VouchersID As Integer) As DataTable
        Return Nothing
    End Function

End Class
