''' <summary>
''' Master record for a cost centre that belongs to a cost category and can sit under a parent cost
''' centre. It carries an opening balance and inactive and job-costing flags, and keeps aliases
''' through CreateAliasRow and Alias.
''' </summary>
Public Interface ICostCentre
    Inherits IBaseMasterEntity

    Property CostCentreName() As String
    Property CostCategory() As ICostCategory
    Property IsInActive() As Boolean
    Property ParentCostCentre() As ICostCentre
    ReadOnly Property View() As ICostCentreView
    Function CreateAliasRow() As IAliasCostCentre
    ReadOnly Property [Alias]() As IAliasCostCentreView
    Property UseForJobCosting() As Boolean
    Property OpeningBalance() As Decimal

    Overloads Sub SaveAs(ByVal newName As String)
    ReadOnly Property RemoteID() As String

End Interface
