Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' Shared names of the two-dimensional (row/column) reports.
    ''' </summary>
    Public Class BaseTwoDimensionalReport
        ''' <summary>
        ''' The field name a summary uses to count rows rather than sum a column.
        ''' </summary>
        Public Const CountPlaceholder As String = "*Count*"
    End Class
End Namespace
