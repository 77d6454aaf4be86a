' Declares a godown master and its view. IGodownView.CreateGodown yields an IGodown whose View
' leads back, and aliases come from CreateAliasRow and the Alias view. Because ParentGodown is
' itself an IGodown, godowns can nest.
Imports System.ComponentModel

Public Interface IGodown
    Inherits BELMEVEL.IBaseMasterEntity

    ReadOnly Property View() As IGodownView
    Function CreateAliasRow() As IAliasGodown
    ReadOnly Property [Alias]() As IAliasGodownView
    Property GodownName() As String
    ReadOnly Property RemoteID() As String
    Property ParentGodown() As IGodown
    Property DoNotAllowStorageOfMaterials() As Boolean
    Property Address() As String
    Property CostCentre() As ICostCentre
    Sub SaveAs(ByVal newName As String)

End Interface

Public Interface IGodownView
    Inherits BELMEVEL.IBaseMasterView
    Function CreateGodown() As IGodown

End Interface
