' Edits a stock item's bill of materials as grid rows of component item, godown and quantity. A
' caller first hands the item to FillBoM, which only stores it. The form's Load then runs
' GridLoad, which reads that stored item to fill one row per existing component plus blank rows,
' so FillBoM must come before the form is shown or the grid opens empty. After the dialog closes
' with OK, the caller passes an item to GetBoM, which discards that item's components and rebuilds
' them from the grid. Godowns travel as IDs in the component rows and as names in the grid,
' translated in both directions through the same TPPI.GetGodowns table.
Imports System.ComponentModel
Imports BELMEVEL.DAL
Imports BELMEVEL.DAL.Utilities
Imports BELMEVEL.Utility

Partial Friend Class frmBOM
	Inherits BaseDialog2
#Region "Enumerations"
	Private Enum EROW
		Header = 1
		Title = 2
	End Enum
	Private Enum ITEMECOL
		ItemName = 4
		Godown = 5
		Quantity = 6
	End Enum
	Private Enum LEDGERECOL
		LedgerName = 4
		Rate = 5
		PercentageSign = 6
		Amount = 7
		AmountPerUnit = 8
	End Enum
#End Region

#Region "Declarations"

    Private HasStock As Boolean
    Private HasGodown As Boolean
    Private HasLedger As Boolean
    ''' <summary>
    ''' First component row. GridLoad sets rows 1 and 2 above it to zero height, and GetBoM starts
    ''' reading here.
    ''' </summary>
    Private Const iStartRow As Integer = 3

    Private dtUnits As DataTable
    Private dWhere As Decimal
    Private dBase As Decimal
    Private htUnits As Hashtable

    Private ItemID As Integer
    Public IsInDefaultMode As Boolean
	Private mComponentID As Integer
	Public mUnitSym1 As String
	Public mUnitSym2 As String
	Public sPub As String

    Public ExistingStockItemID As Integer
	Public ConValue As Decimal

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form Events"
    Private Sub txt_Unit_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub
#End Region

#Region "GridEvents"
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grdAddlCost_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub
    Private Sub grdAddlCost_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub
    Private Sub grdAddlCost_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grdAddlCost_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub grdAddlCost_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
#End Region

#Region "FormEvents"
    Private Sub frmBOM_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub frmBOM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GridLoad reads stockItem, so FillBoM must already have run; with no item stored the grid
        ' gets only its two blank rows.
        GridLoad()
    End Sub
#End Region

#Region "Bill of Materials Calculation"

#Region "BoMCalculation"
    ''' <summary>
    ''' FillBoM and GetBoM each come in two overloads, one taking a stock item and one taking an
    ''' item attribute. The compiler picks the overload from the declared type of the argument.
    ''' </summary>
    ''' <summary>The item whose components the grid shows.</summary>
    Private stockItem As IStockItem

    Public Sub FillBoM(ByRef SI As IStockItem)
        ' Only the reference is kept; nothing is read from the item until Load runs GridLoad.
        stockItem = SI
    End Sub

    ''' <summary>OK: the item's components become the grid's rows that name a stock item (its godown by name, else the main location).</summary>
    Public Sub GetBoM(ByRef SI As IStockItem)
        ' Cancel, or any result other than OK, returns before the component list is touched, so
        ' the item keeps its original components.
        If DialogResult <> DialogResult.OK Then Return
        ' Select() returns an array of the current rows, so deleting them inside the loop does not
        ' disturb the iteration. Clearing first makes the grid the full replacement list rather
        ' than a set of additions.
        For Each row As DataRow In CType(SI.ComponentList, BaseView).DataTable.Select()
            row.Delete()
        Next
        ' Fetched once for the whole loop and searched by name for each row below.
        Dim godowns As DataTable = TPPI.GetGodowns(New String() {"GodownId", "Name"}, True, False)
        For iRow As Integer = iStartRow To grd.RowCount
            ' The trimmed name is passed as a parameter. A blank row, or a name with no
            ' tblStockItem match, yields no rows and is skipped, so the trailing blank rows add
            ' nothing. If several items share the name, the first row returned is used.
            Dim found As DataTable = New DBMisc().GetDataTableSQL("SELECT ID FROM tblStockItem WHERE Name = @p0", Trim(grd(iRow, ITEMECOL.ItemName).Text))
            If found.Rows.Count = 0 Then Continue For
            Dim component As IStockItemComponentList = SI.CreateComponentListRow()
            component.Items = CType(New StockItemView().GetByPrimaryKey(CInt(found.Rows(0)(0))), IStockItem)
            ' Apostrophes are doubled because the name is spliced into a DataTable filter
            ' expression.
            Dim godown() As DataRow = godowns.Select("Name = '" & grd(iRow, ITEMECOL.Godown).Text.Replace("'", "''") & "'")
            CType(component, BaseEntity)("GodownID") = If(godown.Length = 0, 0, godown(0)("GodownId"))
            ' Val reads only the leading number: "12.5 kg" gives 12.5, while blank or non-numeric
            ' text gives 0.
            component.ActualQty = Val(grd(iRow, ITEMECOL.Quantity).Text)
        Next
    End Sub

    Public Sub FillBoM(ByRef SIA As IItemAttribute)
    End Sub

    Public Sub GetBoM(ByRef SIA As IItemAttribute)
    End Sub
#End Region

#Region "GrdLoad"
    ''' <summary>The component columns (item, godown, quantity), one row per component of the item and blank rows for more.</summary>
    Private Sub GridLoad()
        ' Columns run 1 to Quantity (6). The first three are hidden below, so Name of Item is the
        ' first visible column, and row 0 carries the headings.
        grd.ColCount = ITEMECOL.Quantity
        For iCol As Integer = 1 To ITEMECOL.ItemName - 1
            grd.ColWidths(iCol) = 0
        Next
        grd(0, ITEMECOL.ItemName).Text = "Name of Item"
        grd(0, ITEMECOL.Godown).Text = "Godown"
        grd(0, ITEMECOL.Quantity).Text = "Quantity"
        Dim components As New List(Of IStockItemComponentList)
        If stockItem IsNot Nothing Then
            ' Each non-deleted DataRow of the component view is turned into its entity through
            ' GetEntity, keeping the table's row order.
            Dim view As BaseView = CType(stockItem.ComponentList, BaseView)
            components = view.DataTable.Select().Select(Function(r) CType(view.GetEntity(r), IStockItemComponentList)).ToList()
        End If
        ' Two blank rows follow the components for new entries. With 3 components, RowCount is 3 +
        ' 3 + 2 = 8, rows 3 to 5 are filled and the rest stay blank.
        grd.RowCount = iStartRow + components.Count + 2
        For iRow As Integer = 1 To iStartRow - 1
            grd.RowHeights(iRow) = 0
        Next
        Dim godowns As DataTable = TPPI.GetGodowns(New String() {"GodownId", "Name"}, True, False)
        For i As Integer = 0 To components.Count - 1
            grd(iStartRow + i, ITEMECOL.ItemName).Text = If(components(i).Items Is Nothing, "", components(i).Items.Name)
            ' Looks the godown up by its stored ID and leaves the cell blank when the table has no
            ' godown with that ID. A GodownID of 0 written by GetBoM therefore shows blank unless
            ' a godown really has ID 0.
            Dim godown() As DataRow = godowns.Select("GodownId = " & CInt(CType(components(i), BaseEntity)("GodownID")))
            If godown.Length > 0 Then grd(iStartRow + i, ITEMECOL.Godown).Text = CStr(godown(0)("Name"))
            ' "0.####" shows up to four decimals without trailing zeros: 2.50 becomes "2.5", 3
            ' becomes "3" and 1.23456 becomes "1.2346".
            grd(iStartRow + i, ITEMECOL.Quantity).Text = components(i).ActualQty.ToString("0.####")
        Next
    End Sub
    Private Sub Style_AddNewRow(ByVal dRow As Integer)
    End Sub

#End Region

#Region "AdditionalDeatilsGrid"
    Private Sub AdditionalCostGridLoad()
    End Sub
    Private Sub StyleAdditionalCost_AddNewRow(ByVal dRow As Integer)
    End Sub

#End Region

#Region "Validating Data"
    Private Function ValidateTxt_Unit() As Boolean
    End Function

    Private Function ValidGRD() As Boolean
    End Function

    Private Function ValidAdditionalCostGrid() As Boolean
    End Function
#End Region


#End Region

#Region "Datatables"

#Region "FillDatatables"
    Private Function FillDataTableforStock(ByVal dRow As Integer) As DataTable
    End Function

    Private Function FillGodownsDataTable(ByVal dRow As Integer) As DataTable
    End Function

    Private Function FillDataTableforLedger(ByVal dRow As Integer) As DataTable
    End Function

    Private Sub GetTaxLedgerDataTable()
    End Sub
#End Region

#Region "ValidateGrid"

    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function

    Private Function ValidateAdditionalCostGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
    End Function
#End Region

#End Region

#Region "Private Subs & Fucntions"


#Region "CheckAllData"
    Private Function CheckAllDataBeforeClosing() As Boolean
    End Function
#End Region

#End Region

#Region "Save Posts"

    Protected Overrides Sub AfterMasterSave(ByVal bSaveFromVoucher As Boolean)

    End Sub


    Protected Sub AfterMasterSave2New(ByVal e As MasterSaveEventArgs)
        'This one will be called after the save in the master tables is done successfully.
        'Here you write your new inserts for the transaction tables.
        'Show an informative message with all success notes 
    End Sub


    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        'This one will be called after the save in the master tables is done successfully.
        'Here you write your new inserts for the transaction tables.
        'Show an informative message with all success notes 
    End Sub
#End Region

    Private Function SetConversionFactor(ByVal unit As String) As Decimal
    End Function

    Private Function ConvertUnitsToBaseUnits(ByRef SI As IStockItem, ByVal unitID As Integer) As Decimal

    End Function

    Private Sub chkIsItemKit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
End Class
