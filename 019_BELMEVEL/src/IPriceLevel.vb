''' <summary>
''' A named price level master that ILedger and IPriceList both point to. It is saved under a new
''' name with SaveAs and created through IPriceLevelView.
''' </summary>
Public Interface IPriceLevel
    Inherits IBaseMasterEntity

    Property Name() As String

    ReadOnly Property RemoteID() As String

#Region "Views"
    ReadOnly Property View() As IPriceLevelView
    Sub SaveAs(ByVal newName As String)

#End Region

End Interface

Public Interface IPriceLevelView
    Inherits IBaseMasterView

    Function CreatePriceLevel() As IPriceLevel
End Interface
