''' <summary>
''' Wraps a single Voucher in a public field, nothing more.
''' </summary>
Public Class ParamServviceTaxPaymentPeriod

    Public Voucher As DRADEREL.Voucher
End Class
