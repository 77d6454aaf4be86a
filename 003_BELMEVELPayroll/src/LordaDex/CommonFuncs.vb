Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' Date helpers of the attendance screens.
    ''' </summary>
    Public Module CommonFuncs
        ''' <summary>Every day of the month of value, first to last.</summary>
        Public Function GetDaysInMonth(ByVal value As DateTime) As List(Of DateTime)
            Dim days As New List(Of DateTime)
            For d As Integer = 1 To DateTime.DaysInMonth(value.Year, value.Month)
                days.Add(New DateTime(value.Year, value.Month, d))
            Next
            Return days
        End Function
    End Module
End Namespace
