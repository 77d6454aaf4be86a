''' <summary>
''' Carries the voucher whose key and amount MemorizeDocument copies into a new memorized entry.
''' </summary>
Public Class ParamMemorize
	Public voucher As IVoucher
End Class
