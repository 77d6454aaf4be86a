Namespace SmartList
    ''' <summary>
    ''' Where the stock journal put one item line in its grids: RecordIndex is the last grid row of
    ''' the line, Count the number of its batch rows.
    ''' </summary>
    Public Class BatchAllocation
        Public Property RecordIndex As Integer
        Public Property Count As Integer
    End Class
End Namespace
