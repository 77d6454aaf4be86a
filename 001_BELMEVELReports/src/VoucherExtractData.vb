Imports System
Imports System.Data
Imports ADODB
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
Imports Syncfusion.Grid.Grouping

#Region "class VoucherExtractData"
''' <summary>
''' Serializable. Both Hashtables serialize with the object, so their keys and values must be
''' serializable too.
''' </summary>
<Serializable()> _
Public Class VoucherExtractData
	Implements IReportData

	Public DisplayOptions As ParamVoucherExtract
	Private data As Collection.VoucherExtact.Data
	Private rsParent As ADODB.Recordset
	Private rsLedger As ADODB.Recordset
	Private rsRegExtract As ADODB.Recordset
	Private rsExtractDetail As ADODB.Recordset

	''' <summary>
	''' Declared without bounds, so the array is Nothing until it is assigned or ReDim'd.
	''' Indexing it before that throws.
	''' </summary>
	Private iArLevel() As Integer
	Private dic_1st_Index As Hashtable
	Private dic_2nd_Index As Hashtable
	Private bIsFirstShow As Boolean
	Private sVchTypeID As String
	Private iStartCol As Integer
	Private dStartrow As Integer
	Private iFirstIndexCol As Integer
	Private iSecondIndexCol As Integer
	Private iLevel As Integer
	Private iExpandLevel As Integer
	Private cDrTotal As Decimal
	Private cCrTotal As Decimal


	''' <summary>
	''' No return type is declared, so this returns Object.
	''' </summary>
	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	Private Sub GetVoucherExtractRows(ByVal rows As Collection.VoucherExtact.RowCollection, ByVal Multipler As Decimal)
	End Sub

	'get the Data
	Public Function GetData() As Object Implements IReportData.GetData
		Return Nothing
	End Function

	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return Nothing
		End Get
		Set(ByVal Value As Object)
		End Set
	End Property
	Private Sub ShowGrid()

	End Sub

	''' <summary>
	''' rows is ByRef, so the callee may hand back a different collection than the one passed
	''' in.
	''' </summary>
	Private Sub PutData(ByVal iGroupID As Integer, ByRef rows As Collection.VoucherExtact.RowCollection)

	End Sub

	Private Sub FillLedger(ByRef rows As Collection.VoucherExtact.RowCollection)
	End Sub

	Private Sub Put_1st_IndexData()
	End Sub

	''' <summary>
	''' row is ByRef in both index fillers, so the caller's row reference can be replaced.
	''' </summary>
	Private Sub Fill_1st_IndexData(ByRef row As Collection.VoucherExtact.Row)

	End Sub

	Private Sub Fill_2nd_IndexData(ByRef row As Collection.VoucherExtact.Row)

	End Sub

	Private Sub Put_2nd_IndexData()

	End Sub

	Private Sub FillDetail(ByVal dicAmount As Hashtable, ByVal sIndexType As String, ByRef rows As Collection.VoucherExtact.RowCollection)

	End Sub

	Private Sub PutGrandTotal()

	End Sub

	Private Sub GetRegExtractDetail()


	End Sub

	Private Sub GetTotalAmount()

	End Sub
End Class
#End Region
