''' <summary>
''' The numbering details of a voucher type (restart, prefix and suffix rows); DBTableName names
''' their table in the data set the voucher type screen saves.
''' </summary>
Public Class NumberList
    Public Const DBTableName As String = "NumberList"
End Class
