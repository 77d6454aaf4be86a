''' <summary>
''' The commission's parts per sales voucher (CommissionSalesVouchersAllocation rows) of one
''' commission journal.
''' </summary>
<Serializable()> _
Public Class CommissionSalesVouchersAllocations
    Inherits GenericCollection(Of BELMEVEL.ICommissionSalesVouchersAllocation)
    Implements BELMEVEL.ICommissionSalesVouchersAllocations
    ''' <summary>The allocation with that id; Nothing when there is none.</summary>
    Public Function Find(ByVal id As Integer) As BELMEVEL.ICommissionSalesVouchersAllocation
        For Each a As BELMEVEL.ICommissionSalesVouchersAllocation In Items
            Dim c As CommissionSalesVouchersAllocation = TryCast(a, CommissionSalesVouchersAllocation)
            If c IsNot Nothing AndAlso c.ID = id Then Return a
        Next
        Return Nothing
    End Function
End Class
