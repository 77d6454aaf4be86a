' Declares a serializable IReportData report over job work. Its state is the options, a closing
' amount per integer key, a detail table and a groups hierarchy. The shown members have no
' statements, so GetData returns Nothing and Options neither keeps nor returns a value.
Imports Microsoft.VisualBasic
Imports BELMEVEL.Transaction
Imports Collection = BELMEVEL.Reports.Collection
Imports System
Imports BELMEVEL.DAL
Imports System.Data
<Serializable()> Public Class JobWorkAnalysis
	Implements IReportData


	Dim DisplayOptions As ParamJobWorkAnalysis

	Private ColumnID As String
	Private sCentreID As String

	Private dicClosing As Generic.Dictionary(Of Integer, [Decimal])
	Private dtDetail As DataTable

	Private gh As GroupsHierarchy


	Public Function GetData() Implements IReportData.GetData

	End Function

	''' <summary>
	''' An overload taking the column groups ByRef, so the callee could replace the caller's
	''' collection.
	''' </summary>
	Private Sub SetColGroupID(ByRef cols As Collection.BalanceSheet.ColGroupCollection)
	End Sub

	''' <summary>
	''' An overload on a row collection passed ByVal, so only the shared collection can change.
	''' </summary>
	Private Sub SetColGroupID(ByVal rows As Collection.BalanceSheet.RowCollection)
	End Sub

	Public Property Options() As Object Implements IReportData.Options
		Get
		End Get
		Set(ByVal Value As Object)
		End Set
	End Property

	Private Sub Percentage(ByVal rows As Collection.BalanceSheet.RowCollection, ByVal baseAmount As Decimal)
	End Sub

	Private Function GenerateData() As Collection.BalanceSheet.Data
	End Function


	Private Function GetClosingStockValueStockSummary(ByVal iGodownID As Integer) As Collection.StockDetails
	End Function


	''' <summary>
	''' FillData is overloaded: this one takes an array of rows, the other a single row; both take a
	''' sign.
	''' </summary>
	Private Sub FillData(ByVal drs() As DataRow, ByRef col As Collection.BalanceSheet.Column, ByVal sign As Integer)

	End Sub

	Private Function GroupAmount(ByVal id As Integer) As Decimal

	End Function

	Private Sub FillData(ByVal dr As DataRow, ByRef col As Collection.BalanceSheet.Column, ByVal sign As Integer)
	End Sub

	Private Sub GetTotalAmount()
	End Sub


End Class
