' View that makes new location entities through CreateLocation.
Imports System.Data.OleDb


Public Interface ILocationView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateLocation() As ILocation

#End Region

End Interface
