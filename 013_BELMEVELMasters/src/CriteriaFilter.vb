''' <summary>
''' A view filter on one column's value ("column = value"): the SQL condition a view passes to its
''' WHERE clause (StockCategoryView(CriteriaFilter)). Text values are quoted, their quotes doubled.
''' </summary>
Public Class CriteriaFilter
    Private ReadOnly m_column As String
    Private ReadOnly m_value As Object

    Public Sub New(ByVal column As String, ByVal value As Object)
        m_column = column
        m_value = value
    End Sub

    ''' <summary>The SQL condition, e.g. [StockCategoryName] = 'Raw'.</summary>
    Public Overrides Function ToString() As String
        If m_value Is Nothing OrElse IsDBNull(m_value) Then Return "[" & m_column & "] IS NULL"
        If TypeOf m_value Is String Then Return "[" & m_column & "] = '" & CStr(m_value).Replace("'", "''") & "'"
        Return "[" & m_column & "] = " & Convert.ToString(m_value, Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Widening Operator CType(ByVal filter As CriteriaFilter) As String
        Return filter.ToString()
    End Operator
End Class
