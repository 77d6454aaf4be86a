' Report parameters for RG23 C Part I: a stock item ID, which Reset sets to -1, and an untyped
' StockBrand value that Reset leaves unchanged.
Imports System.Data.SqlClient
Imports BELMEVEL.DAL

<Serializable()> Public Class ParamRG23_C_PartI
	Inherits ReportOptionsBase
	Private mStockItemID As Integer
	Public Property StockItemID() As Integer
		Get
			Return mStockItemID
		End Get
		Set(ByVal Value As Integer)
			mStockItemID = Value
		End Set
	End Property

	Public Overrides Sub Reset()
		Me.StockItemID = -1
	End Sub
    Public Property StockBrand As Object
End Class
