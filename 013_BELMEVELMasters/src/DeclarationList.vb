''' <summary>
''' The declarations of a voucher type (dated texts printed on its vouchers); DBTableName names
''' their table in the data set the voucher type screen saves.
''' </summary>
Public Class DeclarationList
    Public Const DBTableName As String = "Declaration"
End Class
