''' <summary>Checks the godown row chosen for a whole voucher.</summary>
Public Class VoucherGodownCheck
    ''' <summary>True when the row is a godown (it has an ID and a name).</summary>
    Public Function Validate(ByVal dr As DataRow) As Boolean
        If dr Is Nothing Then Return False
        Return Not IsDBNull(dr("ID")) AndAlso Not String.IsNullOrEmpty(CStr(If(IsDBNull(dr("Name")), String.Empty, dr("Name"))))
    End Function
End Class
