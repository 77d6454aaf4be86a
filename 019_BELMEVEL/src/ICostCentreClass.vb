''' <summary>
''' Master record for a cost-centre class. Its detail rows, each a category, a cost centre and a
''' percentage, are created with CreateDetailsRow and read through CostcentreDetails.
''' </summary>
Public Interface ICostCentreClass
    Inherits IBaseMasterEntity

    Property CostCentreClassName() As String
    ReadOnly Property View() As ICostCentreClassView
    Function CreateDetailsRow() As ICostCentreClassDetail
    ReadOnly Property CostcentreDetails() As ICostCentreClassDetailView
    ReadOnly Property RemoteID() As String
    Overloads Sub SaveAs(ByVal newName As String)

End Interface
