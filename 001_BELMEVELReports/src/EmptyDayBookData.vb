''' <summary>
''' Day book data with no vouchers, for a report whose caller hands in no data builder. Guess: the
''' reports have no day-book data builder of their own.
''' </summary>
Public Class EmptyDayBookData
    Implements IReportData

    Public Sub New(ByVal options As Object)
        Me.Options = options
    End Sub

    Public Property Options() As Object Implements IReportData.Options

    Public Function GetData() As Object Implements IReportData.GetData
        Return New Collection.DayBook.Data()
    End Function
End Class
