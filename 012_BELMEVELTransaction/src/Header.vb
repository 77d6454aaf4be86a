' Fixed English texts that the voucher grids write into their header cells; they are constants and
' are not looked up through Language.
Namespace Global.BELMEVEL.Common
    ''' <summary>Column captions of the voucher grids.</summary>
    Public Module Header
        Public Const [Date] As String = "Date"
        Public Const DueDate As String = "Due Date"
        Public Const Vendor As String = "Vendor"
        Public Const RefNoNew As String = "Ref. No."
        Public Const AmountDue As String = "Amount Due"
        Public Const AmountToPay As String = "Amount to Pay"
    End Module
End Namespace
