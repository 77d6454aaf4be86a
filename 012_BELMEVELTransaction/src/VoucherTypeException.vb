''' <summary>A voucher type's settings could not be read (the message starts with its code, e.g. VT203).</summary>
Public Class VoucherTypeException
    Inherits ApplicationException

    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
End Class
