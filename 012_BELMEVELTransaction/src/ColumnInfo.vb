''' <summary>A column of a voucher table as a list screen shows it: field, type and display format.</summary>
Public Class ColumnInfo
    Public Property FieldName As String
    Public Property ColumnType As Integer
    Public Property DisplayFormat As String
End Class
