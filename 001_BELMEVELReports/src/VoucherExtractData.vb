' Produces the voucher extract in three steps. GetData starts a new Data, FillLedger groups the
' period's accounting allocations by ledger and ledger group into two-level rows, and
' PutGrandTotal sums the group rows into DrTotal and CrTotal. The order matters because the totals
' are read from the group rows that FillLedger has just built.
Imports System
Imports System.Data
Imports ADODB
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
Imports Syncfusion.Grid.Grouping

#Region "class VoucherExtractData"
<Serializable()> _
Public Class VoucherExtractData
	Implements IReportData

	Public DisplayOptions As ParamVoucherExtract
	Private data As Collection.VoucherExtact.Data
	Private rsParent As ADODB.Recordset
	Private rsLedger As ADODB.Recordset
	Private rsRegExtract As ADODB.Recordset
	Private rsExtractDetail As ADODB.Recordset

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


	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	Private Sub GetVoucherExtractRows(ByVal rows As Collection.VoucherExtact.RowCollection, ByVal Multipler As Decimal)
	End Sub

	'get the Data
	''' <summary>
	''' The extract of the options' voucher type (all types when it is 0) over the period: a row per
	''' group of the ledgers its vouchers moved, with those ledgers as child rows, each with its debits
	''' and credits; DrTotal and CrTotal the totals.
	''' </summary>
	Public Function GetData() As Object Implements IReportData.GetData
		' A fresh Data on each call keeps totals from an earlier call out of the result.
		data = New Collection.VoucherExtact.Data With {.Rows = New Collection.VoucherExtact.RowCollection}
		FillLedger(CType(data.Rows, Collection.VoucherExtact.RowCollection))
		PutGrandTotal()
		Return data
	End Function

	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamVoucherExtract)
		End Set
	End Property
	Private Sub ShowGrid()

	End Sub

	Private Sub PutData(ByVal iGroupID As Integer, ByRef rows As Collection.VoucherExtact.RowCollection)

	End Sub

	''' <summary>
	''' The groups and their ledgers moved by the vouchers of the type in the period, with their debits and credits.
	''' </summary>
	Private Sub FillLedger(ByRef rows As Collection.VoucherExtact.RowCollection)
		' Cancelled and optional vouchers are left out, and VchType 0 matches every type through
		' the @p2 = 0 test. Amounts with DeemedPositive 1 count as debit and those with 0 as
		' credit. The dates are passed as given, with no widening of unset values.
		Dim dt As DataTable = New DBMisc().GetDataTableSQL(
			"SELECT g.GroupID, g.Name AS GroupName, l.ID, l.Name, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE 0 END) AS Dr, SUM(CASE WHEN a.DeemedPositive = 0 THEN a.Amount ELSE 0 END) AS Cr " &
			"FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID LEFT JOIN [Group] g ON g.GroupID = l.ParentID " &
			"WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 AND (@p2 = 0 OR v.VoucherTypesID = @p2) " &
			"GROUP BY g.GroupID, g.Name, l.ID, l.Name ORDER BY g.Name, l.Name", DisplayOptions.StartDate, DisplayOptions.EndDate, DisplayOptions.VchType)
		For Each r As DataRow In dt.Rows
			' Ledgers with no matching group get an empty group name and are gathered under one
			' blank-named group.
			Dim groupName As String = If(IsDBNull(r("GroupName")), "", r("GroupName").ToString())
			' Groups are matched by name, not ID, so two groups with the same name merge into one
			' row. Rows arrive ordered by group name, so each group's ledgers come together.
			Dim group As Collection.VoucherExtact.Row = rows.Cast(Of Collection.VoucherExtact.Row)().FirstOrDefault(Function(x) x.Name = groupName)
			If group Is Nothing Then
				' The group row takes its ID from the first ledger row seen for it, and a null
				' GroupID becomes empty text through ToString.
				group = New Collection.VoucherExtact.Row With {.ID = r("GroupID").ToString(), .Name = groupName, .Identifier = "Group", .Rows = New Collection.VoucherExtact.RowCollection}
				rows.Add(group)
			End If
			group.Rows.Add(New Collection.VoucherExtact.Row With {.ID = r("ID").ToString(), .Name = r("Name").ToString(), .Identifier = "Ledger", .DrAmount = CDec(r("Dr")), .CrAmount = CDec(r("Cr"))})
			' Group totals add up their ledgers' debits and credits; for example, ledgers at 100/0
			' and 40/25 give the group 140/25.
			group.DrAmount += CDec(r("Dr"))
			group.CrAmount += CDec(r("Cr"))
		Next
	End Sub

	Private Sub Put_1st_IndexData()
	End Sub

	Private Sub Fill_1st_IndexData(ByRef row As Collection.VoucherExtact.Row)

	End Sub

	Private Sub Fill_2nd_IndexData(ByRef row As Collection.VoucherExtact.Row)

	End Sub

	Private Sub Put_2nd_IndexData()

	End Sub

	Private Sub FillDetail(ByVal dicAmount As Hashtable, ByVal sIndexType As String, ByRef rows As Collection.VoucherExtact.RowCollection)

	End Sub

	Private Sub PutGrandTotal()
		' Only top-level group rows are summed. Ledger amounts are already inside their group's
		' totals, so adding the ledger rows too would count them twice.
		data.DrTotal = data.Rows.Cast(Of Collection.VoucherExtact.Row)().Sum(Function(x) x.DrAmount)
		data.CrTotal = data.Rows.Cast(Of Collection.VoucherExtact.Row)().Sum(Function(x) x.CrAmount)
	End Sub

	Private Sub GetRegExtractDetail()


	End Sub

	Private Sub GetTotalAmount()

	End Sub
End Class
#End Region
