' Slab row of a formula: the amount range it covers and the value used within that range.
Imports System.ComponentModel
Public Interface ISlabDetails
    Inherits IBaseChildEntity

#Region " Properties "

    Property StartAmount As Double

    Property EndAmount As Double

    Property Value As Double

    ReadOnly Property View As ISlabDetailsView

#End Region

End Interface
