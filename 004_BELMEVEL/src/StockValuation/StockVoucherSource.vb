Namespace StockValuation
    ''' <summary>
    ''' The valued stock movements as the grouping engine (BELMEVEL.Grouping.Engine) reads them: the
    ''' rows of a table, their views for filtering, and the view kept as each record.
    ''' </summary>
    Public Class StockVoucherSource
        Implements IEnumerable, BELMEVEL.Grouping.IPropertyList, BELMEVEL.Grouping.IProperty

        Private ReadOnly mTable As DataTable

        Public Sub New(ByVal table As DataTable)
            mTable = table
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mTable.Rows.GetEnumerator()
        End Function

        Public ReadOnly Property List() As IList Implements BELMEVEL.Grouping.IPropertyList.List
            Get
                Return mTable.DefaultView
            End Get
        End Property

        Public Function GetValue(ByVal row As Object) As Object Implements BELMEVEL.Grouping.IProperty.GetValue
            Return row
        End Function
    End Class
End Namespace
