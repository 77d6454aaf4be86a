''' <summary>
''' Exception holding only a message; the Obsolete attribute flags each use of it at build time.
''' </summary>
<Obsolete()> _
Public Class VoucherEntryException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

End Class
