Imports ADODB
Imports System.Data
Imports System.Data.SqlTypes
Imports BELMEVEL.Transaction
Imports GridExtensions.Formatting
Imports BELMEVEL.Exceptions
Imports BELMEVEL.SmartList
Imports BELMEVEL.DAL

<Serializable()> Public Class InventoryExtractData
	Implements IReportData

	Public DisplayOptions As ParamInventoryExtract
	Public data As Collection.StockSummary.Data
	Public count As Integer

	''' <summary>
	''' The members are explicit column numbers, consecutive from 3 to 10. Inserting a column
	''' means renumbering every member after it.
	''' </summary>
	Private Enum ECOL
		ID = 3
		PARTICULARS = 4
		In_Qty = 5
		In_Rate = 6
		In_Value = 7
		Out_Qty = 8
		Out_Rate = 9
		Out_Value = 10
	End Enum

	Private htSymbol As Hashtable
	Private rsParent, rsStockItem As ADODB.Recordset
	Private rsExtract, rsRegExtract, rsExtractDetail As ADODB.Recordset
	Private iArLevel() As Integer
	Private dicDetails As Hashtable
	Private bIsFirstShow As Boolean

	Private sVchTypeID As String
	Private sVchAbbr As String
	Private sSymbol As String
	''' <summary>
	''' All four names are Integer, dStartrow included. One As clause types every name in the
	''' list before it.
	''' </summary>
	Private iStartCol, dStartrow, iFirstIndexCol, iSecondIndexCol As Integer
	Private iLevel, iExpandLevel As Integer
	Private cTotalInQty As Decimal
	Private cTotalOutQty As Decimal
	Private cTotalInValue As Decimal
	Private cTotalOutValue As Decimal
	Private unitsLookup As ItemUnitsLookup

	''' <summary>
	''' There is no return type, so the result is Object.
	''' </summary>
	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	Private Sub GetInventoryRows(ByVal rows As Collection.StockSummary.RowCollection, ByVal Multipler As Decimal)

	End Sub

	Public Function GetData() Implements IReportData.GetData

	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
		End Get
		Set(ByVal Value As Object)
		End Set

	End Property

	Private Sub Customize()
	End Sub

	Private Sub ShowGrid()


	End Sub

	Private Sub GetTotalAmount()

	End Sub

	''' <summary>
	''' datarow is ByRef, so the callee can move the caller's row position.
	''' </summary>
	Private Sub PutData(ByRef datarow As Integer, ByVal iGroupID As Integer, ByVal eNameStyle As GridExtensions.Formatting, ByRef GroupRows As Collection.StockSummary.RowCollection)
	End Sub

	Private Sub FillLedger(ByRef datarow As Integer, ByVal iLevel As Integer, ByRef rows As Collection.StockSummary.RowCollection)
	End Sub

	Private Sub PutGrandTotal()


	End Sub

End Class


Public Class InventoryVoucherExtractData
End Class
