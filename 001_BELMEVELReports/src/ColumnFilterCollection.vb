''' <summary>
''' The filters put on a report's columns: per column, the condition and the values it compares with.
''' </summary>
Public Class ColumnFilterCollection
    Inherits List(Of KeyValuePair(Of Integer, KeyValuePair(Of FilterCondition, String)))

    Public Overloads Sub Add(ByVal column As Integer, ByVal condition As FilterCondition, ByVal values As String)
        MyBase.Add(New KeyValuePair(Of Integer, KeyValuePair(Of FilterCondition, String))(column, New KeyValuePair(Of FilterCondition, String)(condition, values)))
    End Sub
End Class
