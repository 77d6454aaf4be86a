''' <summary>
''' Serializable report options that hold a stock item ID and a stock brand; Reset returns the ID to
''' 0.
''' </summary>
<Serializable()> Public Class ParamRG23_A_PartI
  Inherits ReportOptionsBase

  Private mStockItemID As Integer

#Region "Public Properties"

  Public Property StockItemID() As Integer
    Get
      Return mStockItemID
    End Get
    Set(ByVal Value As Integer)
      mStockItemID = Value
    End Set
  End Property

#End Region

  Public Overrides Sub Reset()
    mStockItemID = 0
  End Sub

    ''' <summary>
    ''' Untyped, so any value can be stored here, and Reset leaves it unchanged.
    ''' </summary>
    Public Property StockBrand As Object
End Class
