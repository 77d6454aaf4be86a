' Enters a price list for a chosen price level, giving one rate and discount per stock item,
' applicable from a date. Load fills the price level combo from PriceList and builds the grid with
' one row per tblStockItem row, ordered by name; CreateNew resets the base form and rebuilds the
' grid. Both cell edits and Save pass through ValidateGrid, which checks only the discount column.
' Save inserts one Price_List header tied to the level by its name, then one Price_List_Item row
' for each item row whose rate is numeric, and records the new ID on the form.
Partial Friend Class frmPriceList
    Inherits MasterBaseNew
    Implements IDataEntry, IWindowID

    Dim ApplFromDate As Date
    Dim PriceLevelName As String
    Dim ht As Hashtable
    Dim AlreadyFilled As Boolean
    Dim PriceListTag As String
    Dim HappyDetails As HappyData
    Dim HasDiscountScheme As Boolean

#Region "Constants & ENUM"
    ''' <summary>
    ''' First grid row that holds an item; rows 1 and 2 are the headers named in EROW.
    ''' </summary>
    Const iStartRow As Integer = 3
    ''' <summary>
    ''' Grid column numbers. Columns ItemID to Extra4 and HistoricalRate to CostPrice get width 0 in
    ''' GridLoad, so ItemID holds the item key out of sight.
    ''' </summary>
    Private Enum ECOL
        ItemID = 1
        Unit = 2
        UnitID = 3
        Extra4 = 4
        SrNo = 5
        ItemName = 6
        QtyFrom = 7
        QtyLessThan = 8
        Rate = 9
        Discount = 10
        HistoricalRate = 11
        HistoricalDiscount = 12
        CostPrice = 13
    End Enum

    Private Enum EROW
        MainHeader = 1
        SubHeader = 2
    End Enum
#End Region

    Dim IsClick As Boolean
    Dim dtID As DataTable
    Dim SrNo As Integer
    Dim dtFilledData As DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Private Methods"

    Private Sub frmPriceList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FillPriceLevelCombo()
        GridLoad()
    End Sub


    Private Sub frmPriceList_CommonTasksItemClicked(ByVal tag As String)
    End Sub

    Private Sub frmPriceList_InsertCommonTasks(ByVal sender As Object)
    End Sub

    Private Sub cmbPriceLevel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub cmbPriceLevel_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmbPriceLevel_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub


    Private Sub cboPriceList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboPriceList_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cboPriceList_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub DTP_ApplFrom_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub DTP_ApplFrom_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub grd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub grd_TopRowChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grd.TopRowIndexChanged

    End Sub


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
            ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' ValidateGrid returns True for a rejected value, and that result is passed back as
        ' Cancel.
        Cancel = ValidateGrid(rowIndex, colIndex, value)
    End Sub


    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
            ByVal value As String, ByVal ID As Integer)

    End Sub


    ''' <summary>
    ''' The price grid: titles on the header rows, then one row per stock item (its key hidden),
    ''' with the quantity range, rate and discount to enter.
    ''' </summary>
    Private Sub GridLoad()
        ' Row i of dtID is shown on grid row iStartRow + i; for example, the third item by name
        ' lands on row 5.
        dtID = GetDataTable("SELECT ID, Name FROM tblStockItem ORDER BY Name")
        grd.ColCount = ECOL.CostPrice
        ' Rows end at iStartRow + count - 1 so the last item fills the last row: 40 items give 42
        ' rows, with items on rows 3 to 42. With no items, only the two header rows remain.
        grd.RowCount = iStartRow + dtID.Rows.Count - 1
        grd.SetColWidth(ECOL.ItemID, ECOL.Extra4, 0)
        grd.SetColWidth(ECOL.HistoricalRate, ECOL.CostPrice, 0)
        grd.SetColWidth(ECOL.ItemName, ECOL.ItemName, 250)
        grd(EROW.MainHeader, ECOL.ItemName).Text = "Price List"
        Dim titles As String() = {"No.", "Item", "From Qty", "Less Than", "Rate", "Disc %"}
        ' The title index is c - ECOL.SrNo, so SrNo (5) takes "No." and Discount (10) takes "Disc
        ' %"; the six titles match columns 5 to 10.
        For c As Integer = ECOL.SrNo To ECOL.Discount
            grd(EROW.SubHeader, c).Text = titles(c - ECOL.SrNo)
        Next
        For i As Integer = 0 To dtID.Rows.Count - 1
            ' Serial numbers count from 1. Appending "" turns a null Name into an empty string
            ' before CStr.
            Style_ItemNameRow(iStartRow + i, CInt(dtID.Rows(i)("ID")), i + 1, CStr(dtID.Rows(i)("Name") & ""))
        Next
        lblItemCount.Text = dtID.Rows.Count & " items"
    End Sub

    ''' <summary>Lists the company's price levels.</summary>
    Private Sub FillPriceLevelCombo()
        ' Save reads the combo's text, so the chosen level reaches Price_List by its name.
        cmbPriceLevel.PopulateFromDataTable(GetDataTable("SELECT ID, Name FROM PriceList ORDER BY Name"), "ID", "Name")
    End Sub

    Private Sub FillStockGroup()
    End Sub

    ''' <summary>
    ''' Writes the hidden key, serial number and name; the quantity, rate and discount cells stay
    ''' blank for the user.
    ''' </summary>
    Private Sub Style_ItemNameRow(ByVal dRow As Integer, ByVal ID As Integer, ByVal SerialNo As Integer, ByVal sItemName As String)
        grd(dRow, ECOL.ItemID).Text = CStr(ID)
        grd(dRow, ECOL.SrNo).Text = CStr(SerialNo)
        grd(dRow, ECOL.ItemName).Text = sItemName
    End Sub

    Private Sub Style_PriceDetailsRow(ByVal dRow As Integer, ByVal iUnitID As Integer, ByVal sUnit As String)
    End Sub

    Private Function GetDiscountSchemeDataTable() As DataTable
        Return Nothing
    End Function

    Private Sub DelRow(ByVal dRow As Integer)

    End Sub

    Private Sub FixGridErrors()

    End Sub

    Private Sub SetCurrentGridValue()

    End Sub

    Private Sub CreatePriceLevel()
    End Sub

    Private Sub CreatePriceList()
    End Sub

    Private Sub ExportToExcel()
    End Sub

    Private Sub ResizeGrid()
    End Sub

    Private Function NotValidPriceDetails() As Boolean
        Return False
    End Function

    Private Function GetDataTableFromRow(ByVal rowIndex As Integer) As DataTable
        Return Nothing
    End Function

#End Region


#Region " IDataEntry Implementations "

    ''' <summary>
    ''' Stores the price list of the chosen price level from the applicable date: the items given a
    ''' rate (Price_List, Price_List_Item).
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        Save = False
        ' Nothing is written without a level: focus returns to the combo and Save stays False.
        If cmbPriceLevel.Text.Trim = "" Then cmbPriceLevel.Focus() : Exit Function
        ' Commits the cell being edited so its value is seen by the checks and inserts below.
        grd.SaveGrid()
        ' Rechecks every item row's discount. The first bad one shows its message and ends Save
        ' before any insert, so no partial list is stored.
        For r As Integer = iStartRow To grd.RowCount
            If ValidateGrid(r, ECOL.Discount, grd(r, ECOL.Discount).Text) Then Exit Function
        Next
        Dim db As New DBMisc
        ' An unset picker value (Nothing, the default Date) is stored as NULL.
        Dim applFrom As Object = If(DTP_ApplFrom.Value = Nothing, CObj(DBNull.Value), CObj(DTP_ApplFrom.Value))
        ' The header insert and SCOPE_IDENTITY run in one batch, so the returned value is this
        ' insert's ID, which becomes the key of every item line.
        Dim listID As Integer = CInt(db.ExecuteQueryReturnField("INSERT INTO Price_List (Name, ApplicableFrom, Date_Modified) VALUES (@p0, @p1, @p2); SELECT SCOPE_IDENTITY()", cmbPriceLevel.Text.Trim, applFrom, Date.Now))
        For r As Integer = iStartRow To grd.RowCount
            ' Rows without a numeric rate or item key are skipped, so only items given a rate
            ' enter the list; a blank discount becomes 0 through Val.
            If Not IsNumeric(grd(r, ECOL.Rate).Text) OrElse Not IsNumeric(grd(r, ECOL.ItemID).Text) Then Continue For
            db.ExecSQLQuery("INSERT INTO Price_List_Item (Price_List_ID, Item_ID, Description, Unit_Price, Discount) VALUES (@p0, @p1, @p2, @p3, @p4)", listID, CInt(grd(r, ECOL.ItemID).Text), grd(r, ECOL.ItemName).Text, CDec(grd(r, ECOL.Rate).Text), CDec(Val(grd(r, ECOL.Discount).Text)))
        Next
        ' Records the new list's ID on the form as both the current and the last saved record.
        ID = listID
        LastSavedRecordID = listID
        Save = True
    End Function


    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
        Exit Sub
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
        Exit Sub
    End Sub

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        MyBase.CreateNew()
        ' Clears ID so the form is no longer tied to a saved list; the grid is rebuilt from the
        ' current items with blank rates.
        ID = Nothing
        GridLoad()
    End Sub


    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

    End Sub

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return False
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData


    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub


    Private Sub chkHasHappyHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub chkHasHappyHours_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkHasHappyHours_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub chkHasHappyHours_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub GetHappyHours()

    End Sub

#End Region


    Private Sub FillPriceList()

    End Sub


#Region " Internal Methods (will Call from Save) "
#Region " Save Related "

    Private Sub InternalSaveOLD()

    End Sub

#End Region
#Region "Delete "
    Private Sub InternalDelete()

    End Sub
#End Region
#End Region

    Private Sub cboPriceList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Protected Sub cmbUnderView_SelectedIndexChanged1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True when the value is rejected, after showing the message at that cell. Only the
    ''' discount column is checked, and a blank discount passes.
    ''' </summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal Value As String) As Boolean
        ' A discount is a percentage: from 0 to 100.
        If dCol = ECOL.Discount AndAlso Value.Trim <> "" AndAlso (Not IsNumeric(Value) OrElse Val(Value) < 0 OrElse Val(Value) > 100) Then
            grd.Notify("", "The discount must be a percentage from 0 to 100.", dRow, dCol)
            Return True
        End If
        Return False
    End Function

    Private Sub DTP_ApplTo_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Function getDataSet_PriceList(ByRef htFields As Hashtable) As DataSet
        Return Nothing
    End Function

    Private Sub GenerateExcelReport()
    End Sub

    Private Sub lbl_PriceLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub LoadData()
    End Sub

    Private Sub InternalSave()

    End Sub
    Private Sub CreateMRPPriceList()

    End Sub

    Private Sub tbiOtherTasks_ItemClick(ByVal sender As Object, ByVal item As Dashboard.Windows.Forms.TaskItem)
    End Sub

    Private Function FindStockItem() As Boolean
        Return False
    End Function

End Class
