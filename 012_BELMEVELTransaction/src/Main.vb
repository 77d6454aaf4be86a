''' <summary>
''' Opens the excise popups of the voucher screens. Guess: no excise allocation popup screen is
''' in the part, so the allocation handed in is left as the caller gave it.
''' </summary>
Public Module Main

    ''' <summary>Excise allocation popup (F2 on the excise dialog) at the given grid cell.</summary>
    Public Sub PopExciseAllocation(ByVal EA As DRADEREL.ExciseAllocation, ByVal iRow As Integer, ByVal iCol As Integer)
    End Sub

    ''' <summary>Duty allocation popup of one row; RateOfDuty comes back with the rate chosen.</summary>
    Public Sub PopExciseDutyAllocation(ByVal ExciseLedgerId As Integer, ByVal EAD As DRADEREL.ExciseDutyAllocation, ByVal PriceList As Object, ByVal StockItem As Object, ByVal AccGroup As Object, ByVal VoucherType As Object, ByVal iRow As Integer, ByRef RateOfDuty As Decimal, ByVal iCol As Integer)
        RateOfDuty = EAD.Rate
    End Sub
End Module
