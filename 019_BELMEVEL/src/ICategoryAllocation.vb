''' <summary>
''' Cost-category entry identified by name, by object or by integer ID, broken down further into
''' cost-centre allocations.
''' </summary>
Public Interface ICategoryAllocation

    Property Category() As String
    ReadOnly Property List_CostCentreAllocations() As ICostCentreAllocations

#Region " Other properites "
    Property CategoryAccount() As ICostCategory
#End Region


    Property CategoryID As Integer
End Interface
