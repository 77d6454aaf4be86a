''' <summary>
''' The lookup table of the voucher type screen's data set; its name is the folder of the voucher
''' print templates.
''' </summary>
Public Class LookUp
    Public Const DBTableName As String = "LookUp"
End Class
