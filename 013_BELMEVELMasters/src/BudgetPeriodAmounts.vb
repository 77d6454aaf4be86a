''' <summary>
''' The amount of each period column of the budget details screen (columns B and C).
''' </summary>
<Serializable()> Public Class BudgetPeriodAmounts
    Public ReadOnly Value(1) As Decimal

    Public ReadOnly Property Length() As Integer
        Get
            Return Value.Length
        End Get
    End Property
End Class
