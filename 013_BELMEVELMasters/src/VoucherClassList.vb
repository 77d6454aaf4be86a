''' <summary>
''' The classes of a voucher type; DBTableName names their table in the data set the voucher type
''' screen saves.
''' </summary>
Public Class VoucherClassList
    Public Const DBTableName As String = "VoucherClass"
End Class
