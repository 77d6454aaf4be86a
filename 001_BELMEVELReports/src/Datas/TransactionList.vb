Namespace Datas
    ''' <summary>The calendar figures the ageing reports bucket transactions by.</summary>
    Public NotInheritable Class TransactionList
        Private Sub New()
        End Sub

        ''' <summary>Days in one ageing year (the buckets are 0, 1, 2 and 3 years of days).</summary>
        Public Const DaysInYear As Integer = 365
    End Class
End Namespace
