' A Windows form that lists the items of a stock group in a grid and stores each item's reorder
' period, proportion type and priority in tblReorderLevel. On load it builds dtID, lays out the
' grid columns, fills the group combo, applies permissions and lists the items. Each listing
' follows the same path: cmbUnderView_SelectedIndexChanged refreshes the Period and Priority
' lists, FindStockItem fetches the rows into dttblReorder, and LoadData and FillData write two
' grid rows per displayed item. dtID maps grid row numbers to item IDs. Fill, the cell-validation
' handlers, Save and DeleteEntry all share it, and Save and DeleteEntry list the items again after
' writing. Common-task tags and Ctrl+S call the IDataEntry members.
Partial Public Class frmReorderLevel
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID

    ''' <summary>
    ''' Stock group whose items are shown (-1: none yet), the reorder rows fetched for it, and the
    ''' minimum order quantities merged into them.
    ''' </summary>
    Private m_iStockGroupID As Integer = -1
    Private dttblReorder As DataTable
    Private dttblMinOrderQty As DataTable

    Private Sub frmReorderLevel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' dtID must exist before the first listing fills it. Row is typed Integer, so filters such
        ' as "Row=4" compare numbers.
        dtID = New DataTable()
        dtID.Columns.Add("ID")
        dtID.Columns.Add("Row", GetType(Integer))
        ' InternalSave only prepares dtPeriod; it does not touch the grid or the database.
        InternalSave()

        ' Columns are laid out and the combo is filled before the permission checks, which may
        ' make the form read-only or hide btnDeleteGrid.
        Me.CreateDataEntry()
        HasPermissionToDelete()
        HasPermissionToSave()
        ' The items of the screen's stock group (all, for -1) are listed once it opens.
        cmbUnderView_SelectedIndexChanged(cmbUnderView, EventArgs.Empty)
    End Sub

    Private Sub frmReorderLevel_InsertCommonTasks(ByVal sender As Object) Handles MyBase.InsertCommonTasks
        ' AddTaskItems ignores calls that arrive while it is already adding tasks. The permission
        ' checks run again each time the pane is rebuilt, so hidden or read-only state is kept.
        AddTaskItems()
        HasPermissionToDelete()
        HasPermissionToSave()

        Me.cmbUnderView.Focus()


    End Sub

    'Performs the action according to the Common Task Item selected from the Common Task Pane
    Private Sub frmReorderLevel_CommonTasksItemClicked(ByVal tag As String) Handles MyBase.CommonTasksItemClicked
        ' Tags match the second argument of each AddToCommonTasks call in AddTaskItems. An unknown
        ' tag matches no case and does nothing.
        Select Case tag
            Case "Save"
                Call Save()
            Case "SaveAs"
                Call SaveAs()
            Case "CancelEntry"
                Call CancelEntry()
            Case "Create"
                Call CreateNew()
            Case "Delete"
                Call DeleteEntry()
            Case "PrintPreview"
                Call PrintPreview()
            Case "Print"
                Call PrintDirect()
        End Select
    End Sub

    ''' <summary>
    ''' Handles the combo's SelectedIndexChanged event, but its Try block holds no statements.
    ''' Reloading is done by the overridden cmbUnderView_SelectedIndexChanged.
    ''' </summary>
    Protected Sub cmbUnderView_SelectedIndexChangedOLD(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged

        Try
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub grd_TopRowChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grd.TopRowChanged
        Try
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Try
            ' Cancel is ByRef, so the caller sees ValidateGrid's result. Only an accepted value
            ' updates dtID.
            Cancel = ValidateGrid(rowIndex, colIndex, value)
            If Cancel = False Then
                ' Keeps one dtID entry per grid row. For example, accepting ID 17 on row 4 adds
                ' (17, 4); a later edit on row 4 with ID 20 overwrites that same entry instead of
                ' adding a second one.
                If dtID.Select("Row=" & rowIndex).Length <> 0 Then
                    dtID.Select("Row=" & rowIndex)(0).Item("ID") = ID
                Else
                    Dim dr As DataRow
                    dr = dtID.NewRow
                    dr("ID") = ID
                    dr("Row") = rowIndex
                    dtID.Rows.Add(dr)
                End If
            End If
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        ' Same upsert as in grd_ValidateCell, but with no validation step. Leaving a cell always
        ' records the row's ID.
        If dtID.Select("Row=" & rowIndex).Length <> 0 Then
            dtID.Select("Row=" & rowIndex)(0).Item("ID") = ID
        Else
            Dim dr As DataRow
            dr = dtID.NewRow
            dr("ID") = ID
            dr("Row") = rowIndex
            dtID.Rows.Add(dr)
        End If
    End Sub

    Private Sub GridLoad()
        ' Rows are keyed on the ID column and bound to tblReorderLevel. Save and DeleteEntry use
        ' the same table name in their SQL.
        grd.PrimaryKey = "ID"
        grd.Table = "tblReorderLevel"

        ' Eleven columns match the highest ECOL value, RoundingLimit = 11. Columns 1 and 2 are
        ' outside ECOL: column 1 holds the row tag "R" or "M", and column 2 holds the item ID,
        ' written by Style_ItemNameRow.
        grd.Cols.Count = 11
        grd.Cols(ECOL.Name).Caption = "Name of Item"
        grd.Cols(ECOL.Name).DataMember = "Item_Name"
        grd.Cols(ECOL.Name).Width = 300
        grd.Cols(ECOL.Name).HeaderText = "Name of Item"
        ' Name and Unit come from the fetched rows and are not edited here.
        grd.Cols(ECOL.Name).AllowEdit = False
        grd.Cols(ECOL.Name).LookUp.Add(grd.InsertLookUpEntries("Sub_Items", "ItemID='"))

        grd.Cols(ECOL.Unit).Caption = "Unit"
        grd.Cols(ECOL.Unit).DataMember = "Units_Name"
        grd.Cols(ECOL.Unit).Width = 80
        grd.Cols(ECOL.Unit).AllowEdit = False

        grd.Cols(ECOL.ConsumptionText).Caption = "Normal Consumption"
        grd.Cols(ECOL.ConsumptionText).Width = 130
        grd.Cols(ECOL.ConsumptionText).HeaderText = "Normal Consumption"
        ' Hidden column. FillData writes a derived "High", "Low" or blank text here.
        grd.Cols(ECOL.ConsumptionText).VisibleInGridControl = False

        grd.Cols(ECOL.Period).Caption = "Per Period"
        grd.Cols(ECOL.Period).DataMember = "Period_PeriodName"
        grd.Cols(ECOL.Period).Width = 80
        grd.Cols(ECOL.Period).HeaderText = "Period"
        grd.Cols(ECOL.Period).AllowEdit = True
        ' Each lookup pairs a value member with a display member from a source table, here
        ' Per_PeriodID with Per_PeriodName.
        grd.Cols(ECOL.Period).LookUp.Add(grd.InsertLookupEntry(GridLookupEntryType.FromSource, Nothing, "Per_PeriodID", "Per_PeriodName", "Period", ""))

        grd.Cols(ECOL.PeriodType).Caption = "Proprtion Type"
        grd.Cols(ECOL.PeriodType).DataMember = "ProportionType_ProportionTypeName"
        grd.Cols(ECOL.PeriodType).Width = 100
        grd.Cols(ECOL.PeriodType).HeaderText = "Proportion Type"
        grd.Cols(ECOL.PeriodType).AllowEdit = True
        grd.Cols(ECOL.PeriodType).LookUp.Add(grd.InsertLookupEntry(GridLookupEntryType.FromSource, Nothing, "Proportion_Type_Id", "Proportion_Type_Name", "ProportionType", ""))

        grd.Cols(ECOL.PriorityText).Caption = "Priority"
        grd.Cols(ECOL.PriorityText).Width = 50
        grd.Cols(ECOL.PriorityText).HeaderText = "Priority"
        ' Hidden column. It holds the loaded RangeID, which Save falls back on when the visible
        ' Priority cell names no priority.
        grd.Cols(ECOL.PriorityText).VisibleInGridControl = False


        grd.Cols(ECOL.Priority).Caption = "Priority "
        grd.Cols(ECOL.Priority).DataMember = "Priority"
        grd.Cols(ECOL.Priority).Width = 50
        grd.Cols(ECOL.Priority).HeaderText = "Priority"
        grd.Cols(ECOL.Priority).AllowEdit = True
        grd.Cols(ECOL.Priority).LookUp.Add(grd.InsertLookupEntry(GridLookupEntryType.FromSource, Nothing, "RangeID", "Priority", "Priority", ""))

        grd.Cols(ECOL.RoundingMethod).Caption = "Rounding Method"
        grd.Cols(ECOL.RoundingMethod).DataMember = "RoundingMethod_RoundingMethodName"
        grd.Cols(ECOL.RoundingMethod).Width = 130
        grd.Cols(ECOL.RoundingMethod).HeaderText = "Rounding Method"
        grd.Cols(ECOL.RoundingMethod).AllowEdit = True
        grd.Cols(ECOL.RoundingMethod).LookUp.Add(grd.InsertLookupEntry(GridLookupEntryType.FromSource, Nothing, "Rounding_Method_ID", "Rounding_Method_Name", "RoundingMethod", ""))
        grd.Cols(ECOL.RoundingLimit).Caption = "Rounding Limit"
        grd.Cols(ECOL.RoundingLimit).DataMember = "RoundingLimit_RoundingLimitName"
        grd.Cols(ECOL.RoundingLimit).Width = 100
        grd.Cols(ECOL.RoundingLimit).HeaderText = "Rounding Limit"
        grd.Cols(ECOL.RoundingLimit).AllowEdit = True
        grd.Cols(ECOL.RoundingLimit).LookUp.Add(grd.InsertLookupEntry(GridLookupEntryType.FromSource, Nothing, "Rounding_Limit_Id", "Rounding_Limit", "RoundingLimit", ""))
        ' Starts with no rows; FillData sets the row count after writing the items.
        grd.DefaultRows = 0
        grd.DefaultCols = True


        ' Only Period, PeriodType and Priority become combo boxes. The rounding columns keep their
        ' lookups without a drop-down.
        grd.ChangeCellTypeToComboBox(frmReorderLevel.ECOL.Period, "Period", "Per_PeriodName", "Per_PeriodID")
        grd.ChangeCellTypeToComboBox(frmReorderLevel.ECOL.PeriodType, "ProportionType", "Proportion_Type_Name", "Proportion_Type_Id")
        grd.ChangeCellTypeToComboBox(frmReorderLevel.ECOL.Priority, "Priority_Type", "Priority", "RangeID")


    End Sub

    Private Sub FillcmbUnderView()
        Try
            cmbUnderView.CreateTable = True
            cmbUnderView.ItemDataEvent = "UnderSchedules"
            cmbUnderView.Field_DisplayMember = "SchActSingular"
            cmbUnderView.Field_ValueMember = "ID"
            cmbUnderView.Item_AccessIDField = "SchActIntID"
            ' A form opened with a stock group keys the combo on the stock-group field under the
            ' StockGroup base item. Otherwise (-1) it keys on schedule ID under the Schedules base
            ' item.
            If m_iStockGroupID <> -1 Then
                cmbUnderView.Item_IDField = "StkGrpIntID "
                cmbUnderView.Item_ParentValueMember = TPMain.GetBaseItemId("StockGroup")
            Else
                cmbUnderView.Item_IDField = "ID"
                cmbUnderView.Item_ParentValueMember = TPMain.GetBaseItemId("Schedules")
            End If
            cmbUnderView.Populate_Combo()

        Catch ex As Exception
            ' Errors are shown instead of thrown, so the Load handler goes on to the permission
            ' checks and the listing.
            TPMessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub Style_ItemNameRow(ByVal dRow As Integer, ByVal ID As Integer, ByVal sItemName As String, ByVal sUnit As String)
        Try
            ' The changes are made on the shared "ItemName" base style, which is then applied to
            ' row dRow.
            grd.BaseStylesMap("ItemName").StyleInfo.Font.Bold = True
            grd.BaseStylesMap("ItemName").StyleInfo.TextAlign = GridTextAlign.General
            grd.SetStyleById("ItemName", dRow, dRow, "ID")
            ' Called after Style_AddNewRow on the same row, so the item name replaces the "Reorder
            ' Level" label written there.
            grd.Item(dRow, ECOL.Name) = sItemName
            grd.Item(dRow, ECOL.Unit) = sUnit
            ' Column 2 carries the item ID in the row.
            grd.Item(dRow, 2) = ID
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each item takes two grid rows. FillData places the ReOrderLevel row first and the
    ''' MinOrderQty row directly under it.
    ''' </summary>
    Private Enum ROWTYPE
        ReOrderLevel
        MinOrderQty
    End Enum

    ''' <summary>
    ''' Values run Name=3, Unit=4, ConsumptionText=5, Period=6, PeriodType=7, PriorityText=8,
    ''' Priority=9, RoundingMethod=10, RoundingLimit=11. Inserting a member shifts every later
    ''' column and the column count in GridLoad.
    ''' </summary>
    Private Enum ECOL
        Name = 3
        Unit
        ConsumptionText
        Period
        PeriodType
        PriorityText
        Priority
        RoundingMethod
        RoundingLimit
    End Enum

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal mType As ROWTYPE)

        grd.BaseStylesMap("Row").StyleInfo.Font.Bold = True

        grd.SetStyleById("Row", dRow, dRow)

        Select Case mType
            Case ROWTYPE.ReOrderLevel
                ' The tag letters equal REORDERROW and MINORDERROW. Save reads column 1 and skips
                ' every row not tagged "R".
                grd.Item(dRow, 1) = "R"
                grd.Item(dRow, ECOL.Name) = "Reorder Level"
            Case ROWTYPE.MinOrderQty
                grd.Item(dRow, 1) = "M"
                grd.Item(dRow, ECOL.Name) = "Minimum Order Qty"
        End Select

        grd.SetStyle(dRow, dRow, "Col_NonCellContent", GridExtensions.GridCellStyle.NonCellContent, "ID")
    End Sub
    Private Sub Style_AddHalfRow(ByVal dRow As Integer, ByVal IsRemove As Boolean)

        grd.BaseStylesMap("Row").StyleInfo.Font.Bold = True
        grd.SetStyleById("Row", dRow, dRow)

        Dim dr() As DataRow
        ' With IsRemove, the row's dtID entry is dropped, so Save and DeleteEntry no longer find
        ' an item for this row. If there is no entry, nothing is removed.
        If IsRemove Then
            dr = dtID.Select("Row=" & dRow)
            If dr.Length <> 0 Then
                dtID.Rows.Remove(dr(0))
            End If
        End If
        grd.SetStyle(dRow, dRow, "Col_NonCellContent", GridExtensions.GridCellStyle.NonCellContent, "ID")
    End Sub

    Private Sub Style_RoundingMethod(ByVal dRow As Integer, ByVal IsRemove As Boolean)

        grd.BaseStylesMap("Row").StyleInfo.Font.Bold = False
        grd.BaseStylesMap("Row").StyleInfo.Font.Italic = True
        grd.SetStyleById("Row", dRow, dRow)

        grd.Item(dRow, ECOL.Name) = "Rounding Method"

        ' A row holds either a rounding method or a rounding limit, so the limit cell is emptied
        ' here and the method cell in Style_RoundingLimit.
        grd.Item(dRow, ECOL.RoundingLimit) = System.DBNull.Value

        Dim dr() As DataRow
        If IsRemove Then
            dr = dtID.Select("Row=" & dRow)
            If dr.Length <> 0 Then
                dtID.Rows.Remove(dr(0))
            End If
        End If

        grd.SetStyle(dRow, dRow, "Col_NonCellContent", GridExtensions.GridCellStyle.NonCellContent, "ID")
    End Sub
    Private Sub Style_RoundingLimit(ByVal dRow As Integer, ByVal IsRemove As Boolean)

        grd.BaseStylesMap("Row").StyleInfo.Font.Bold = False
        grd.BaseStylesMap("Row").StyleInfo.Font.Italic = True
        grd.SetStyleById("Row", dRow, dRow)

        grd.Item(dRow, ECOL.Name) = "Rounding Limit"

        grd.Item(dRow, ECOL.RoundingMethod) = System.DBNull.Value

        Dim dr() As DataRow

        If IsRemove Then
            dr = dtID.Select("Row=" & dRow)
            If dr.Length <> 0 Then
                dtID.Rows.Remove(dr(0))
            End If
        End If

        grd.SetStyle(dRow, dRow, "Col_NonCellContent", GridExtensions.GridCellStyle.NonCellContent, "ID")

    End Sub

    Private Sub InternalSave()
        ' scHighLow is emptied again before the call, so GetDataTable receives an empty
        ' collection.
        scHighLow.Clear()
        scHighLow.Add("rbt_HighLow_1")
        scHighLow.Add("rbt_HighLow_2")
        scHighLow.Clear()


        dtPeriod = GetDataTable(scHighLow)

    End Sub

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
        ' value is ByVal, so trimming does not change the caller's string.
        value = value.Trim

    End Function

    Private Function GetDataTable(ByVal sc As System.Collections.Specialized.StringCollection) As DataTable

        Dim dt As New DataTable
        ' Both columns are typed String.
        dt.Columns.Add(New DataColumn("Col1", GetType(System.String)))
        dt.Columns.Add(New DataColumn("Col2", GetType(System.String)))

    End Function

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew

    End Sub

    ''' <summary>Takes the re-order level off the item of the grid's current row and lists the items again.</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Matches the grid's current row in dtID. An item's R row and its M row carry the same ID,
        ' so either one selects the item. Rows with no entry, such as a half row, return without
        ' deleting.
        Dim rows() As DataRow = dtID.Select("Row=" & grd.CurrentCell.RowIndex)
        If rows.Length = 0 Then Return
        ' The item ID is passed as parameter @p0. Every tblReorderLevel row for that item is
        ' removed.
        m_db.ExecSQLQuery("DELETE FROM tblReorderLevel WHERE ItemID = @p0", CInt(rows(0)("ID")))
        ' Listing again rebuilds the grid and dtID from the database, so no row keeps the deleted
        ' item's ID.
        cmbUnderView_SelectedIndexChanged(cmbUnderView, EventArgs.Empty)
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview


    End Sub

    ''' <summary>
    ''' Each subquery turns the name shown in the grid into its ID. A name that matches no row gives
    ''' NULL.
    ''' </summary>
    Private Const PeriodID As String = "(SELECT Per_PeriodID FROM [Period] WHERE Per_PeriodName = @p1)"
    Private Const ProportionTypeID As String = "(SELECT Proportion_Type_Id FROM ProportionType WHERE Proportion_Type_Name = @p2)"
    Private Const PriorityID As String = "COALESCE((SELECT RangeID FROM Priority_Type WHERE Priority = @p3), NULLIF(@p4, 0))"
    ''' <summary>
    ''' Stores each item's re-order row: its period, proportion type and priority, as named in the
    ''' grid (a priority left blank keeps the one loaded, in the hidden column).
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        grd.SaveGrid()
        ' Each dtID entry pairs a grid row with an item ID.
        For Each r As DataRow In dtID.Rows
            Dim row As Integer = CInt(r("Row"))
            ' Only the R row holds period, proportion type and priority, so M rows are skipped.
            If grd.GetCellText(row, 1) <> REORDERROW Then Continue For
            ' Array positions bind to @p0 to @p4: item ID, period name, proportion-type name,
            ' priority name and the numeric hidden priority.
            Dim values() As Object = {CInt(r("ID")), grd.GetCellText(row, ECOL.Period).Trim(), grd.GetCellText(row, ECOL.PeriodType).Trim(), _
                                      grd.GetCellText(row, ECOL.Priority).Trim(), Val(grd.GetCellText(row, ECOL.PriorityText))}
            ' The UPDATE runs first. When it changes no row, the item has no stored entry yet, and
            ' the INSERT creates one with the same parameters. For example, a new item 17 gives 0
            ' updated rows and then one inserted row.
            If m_db.ExecSQLQuery("UPDATE tblReorderLevel SET Per_PeriodID = " & PeriodID & ", ProportionType_Id = " & ProportionTypeID & ", Per_PriorityId = " & PriorityID & " WHERE ItemID = @p0", values) = 0 Then
                m_db.ExecSQLQuery("INSERT INTO tblReorderLevel (ItemID, Per_PeriodID, ProportionType_Id, Per_PriorityId) VALUES (@p0, " & PeriodID & ", " & ProportionTypeID & ", " & PriorityID & ")", values)
            End If
        Next
        ' Listing again shows the values as stored and rebuilds dtID. The function returns True
        ' without checking the write results.
        cmbUnderView_SelectedIndexChanged(cmbUnderView, EventArgs.Empty)
        Return True
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function


    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData


    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

#Region "New Implementation"
    ''' <summary>Lays out the grid's columns and fills the group selector.</summary>
    Private Sub CreateDataEntry()
        GridLoad()
        FillcmbUnderView()
    End Sub

    ''' <summary>
    ''' Adds the screen's common tasks (the tags CommonTasksItemClicked acts on). Each added task
    ''' raises InsertCommonTasks again, which comes back here while the tasks are being added.
    ''' </summary>
    Private Sub AddTaskItems()
        If bAddingTasks Then Return
        ' Set before the first AddToCommonTasks call, because each call raises InsertCommonTasks
        ' again, which comes back into this method.
        bAddingTasks = True
        Try
            AddToCommonTasks("&Create", "Create", "&Create")
            AddToCommonTasks("&Save", "Save", "&Save")
            AddToCommonTasks("Save &As", "SaveAs", "Save &As")
            AddToCommonTasks("&Cancel", "CancelEntry", "&Cancel")
            AddToCommonTasks("&Delete", "Delete", "&Delete")
            AddToCommonTasks("Print Pre&view", "PrintPreview", "Print Pre&view")
            AddToCommonTasks("&Print", "Print", "&Print")
        Finally
            ' Runs even when adding a task throws, so a later rebuild of the pane can still add
            ' tasks.
            bAddingTasks = False
        End Try
    End Sub
    Private bAddingTasks As Boolean

    ''' <summary>The Period column lists the periods (displayMember shown, valueMember kept).</summary>
    Private Sub GetPeriodID(ByVal displayMember As String, ByVal valueMember As String)
        ' Called on each listing, so the Period drop-down reflects the table at that moment.
        grd.FillColumnListFromDataTable(ECOL.Period, m_db.GetDataTableSQL("SELECT * FROM [Period]"), displayMember, valueMember)
    End Sub

    ''' <summary>The Priority column lists the priorities (Priority shown, RangeID kept).</summary>
    Private Sub GetPriorityID()
        grd.FillColumnListFromDataTable(ECOL.Priority, m_db.GetDataTableSQL("SELECT * FROM [Priority_Type]"), "Priority", "RangeID")
    End Sub

    ''' <summary>The grid's delete button deletes the entry, as the Delete task does.</summary>
    Private Sub btnDeleteGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteGrid.Click
        DeleteEntry()
    End Sub

    ''' <summary>
    ''' One DBMisc instance, held for the life of the form, serves every query, update and delete in
    ''' this form.
    ''' </summary>
    Private ReadOnly m_db As New DBMisc

    Private Sub HasPermissionToSave()
        ' Without this permission the whole form is made read-only, not only the Save task.
        If Not HasPermission(40005) Then
            MakeReadOnly()
        End If
    End Sub

    Private Sub HasPermissionToDelete()
        ' Without this permission only the grid's delete button is hidden; the Delete task and the
        ' key handling stay as they are.
        If Not HasPermission(40013) Then
            btnDeleteGrid.Visible = False
        End If
    End Sub

#End Region

#Region "new Code"

#Region "Implements"
    ''' <summary>
    ''' The first item's R row is grid row 2 and its M row is row 3.
    ''' </summary>
    Private Const iStartRow As Integer = 2
    Private Const REORDERROW As String = "R"
    Private Const MINORDERROW As String = "M"
    Private scHighLow As New System.Collections.Specialized.StringCollection
    Private dtPeriod As DataTable
    Private dtHighLow As DataTable
    Private dtRounding As DataTable
    Private IsAdvReOrder As Boolean
    Private IsAdvMinQty As Boolean
    Private ht As System.Collections.Hashtable
    ''' <summary>
    ''' Rows are added by FillData and by the validation handlers, removed by the Style_ helpers,
    ''' and cleared by LoadData.
    ''' </summary>
    Private dtID As DataTable
    Private dtFilledData As DataTable

#End Region

    ''' <summary>
    ''' Leaves m_iStockGroupID at -1, so the combo and the fetch use the schedule and all-items
    ''' path.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()


    End Sub

    Public Sub New(ByVal iStockGroupID As Integer)
        MyBase.New()
        ' The group ID is stored before the designer setup. Load later reads it in
        ' FillcmbUnderView and FindStockItem.
        m_iStockGroupID = iStockGroupID
        InitializeComponent()


    End Sub


#Region "Sub Class Ovverride Sub"

#Region "CMBUnderView SelectedIndex Changed"
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, _
                             ByVal eventArgs As System.EventArgs)
        Try

            ' The lists are refreshed before the data is fetched, so the drop-downs match the
            ' names that FillData writes.
            GetPeriodID("Per_PeriodName", "Per_PeriodID")
            GetPriorityID()
            ' The Boolean result is not checked. A failed fetch leaves dttblReorder as it was, so
            ' LoadData lists the previous rows again. On the first listing it is still Nothing,
            ' and Copy throws into the catch below.
            FindStockItem()

            LoadData()
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#End Region



#Region "Load Data Function"
    Private Sub LoadData()
        ' LoadData works on a copy, so merging the minimum-order rows leaves dttblReorder as
        ' fetched. The merge is skipped while dttblMinOrderQty is Nothing.
        Dim dtReorder As DataTable = dttblReorder.Copy
        If dttblMinOrderQty IsNot Nothing Then dtReorder.Merge(dttblMinOrderQty, True)
        ' Clearing dtID before the grid is rewritten keeps entries from the previous listing from
        ' pointing at rows that now hold other items.
        dtID.Clear()
        grd.Table = "tblReorderLevel"
        FillData(dtReorder)

    End Sub

#End Region

#Region "FillData"
    Private Sub FillData(ByVal dtReorder As DataTable)
        Try
            grd.Table = "tblReorderLevel"
            Dim drs() As DataRow
            Dim dRowR As Integer
            Dim dRowM As Integer
            Dim iRow As Integer = iStartRow
            ' An empty filter returns every row, sorted by item code with make name, so grid order
            ' follows that text.
            drs = dtReorder.Select("", "Sub_Items_ItemCodeWithMakeName")

            For Each dr As DataRow In drs
                ' Rows with DisplayFlag False take no grid rows and get no dtID entry.
                If CBool(dr("DisplayFlag")) = True Then
                    ' Example: the first shown item gets R row 2 and M row 3, and iRow moves to 4
                    ' for the next item.
                    dRowR = iRow
                    dRowM = iRow + 1
                    Style_AddNewRow(iRow, ROWTYPE.ReOrderLevel)
                    Style_AddNewRow(iRow + 1, ROWTYPE.MinOrderQty)
                    Style_ItemNameRow(iRow, dr("ID"), dr("Sub_Items_ItemCodeWithMakeName"), dr("Units_Unit_Name"))

                    iRow = iRow + 2



                    ''For Reorder Level
                    grd.ResumeLayout()
                    ' A zero period ID shows as blank in the ECOL.Period column. A null in this
                    ' or the other ID columns makes CInt throw, and the catch below then stops
                    ' filling the remaining items.
                    If CInt(dr("Per_PeriodID")) = 0 Then
                        grd.SetCellValue(dRowR, ECOL.Period, "")
                    Else
                        grd.SetCellValue(dRowR, ECOL.Period, dr("Per_PeriodName"))
                    End If


                    If CInt(dr("ProportionType_Id")) = 0 Then
                        grd.SetCellValue(dRowR, ECOL.PeriodType, "")
                    Else
                        grd.SetCellValue(dRowR, ECOL.PeriodType, dr("Proportion_Type_Name"))
                    End If

                    Dim sConsumption As String = ""

                    ' In VB, Is and = share precedence and run left to right, so each test reads
                    ' (value Is DBNull) = False. Example: High 5, Low 3 gives "High"; High 2, Low
                    ' 4 gives "Low"; equal values or any null leave the text blank.
                    If dr("HighConsumption") Is System.DBNull.Value = False AndAlso dr("LowConsumption") Is System.DBNull.Value = False AndAlso dr("HighConsumption") > dr("LowConsumption") Then
                        sConsumption = "High"
                    ElseIf dr("HighConsumption") Is System.DBNull.Value = False AndAlso dr("LowConsumption") Is System.DBNull.Value = False AndAlso dr("HighConsumption") < dr("LowConsumption") Then
                        sConsumption = "Low"
                    End If

                    grd.Item(dRowR, ECOL.ConsumptionText) = sConsumption

                    ' The hidden PriorityText cell keeps the loaded RangeID, which Save's
                    ' PriorityID expression uses when the visible Priority cell is unmatched.
                    If CInt(dr("Per_PriorityId")) = 0 Then
                        grd.Item(dRowR, ECOL.PriorityText) = ""
                    Else
                        grd.Item(dRowR, ECOL.PriorityText) = CStr(dr("RangeID"))
                    End If

                    ' Registers the R row, the only row Save writes from.
                    dtID.Rows.Add(New Object() {dr("ID"), dRowR})

                    ' An item flagged IsAdvRated = 1 keeps its M row as a bold half row with no
                    ' quantities and no dtID entry.
                    If dr("IsAdvRated") Is System.DBNull.Value = False AndAlso dr("IsAdvRated") = 1 Then
                        Style_AddHalfRow(dRowM, True)
                    Else


                        ' Quantities are rounded to the digits given by ModuleEnums.RoundOff.Qty
                        ' before they are shown.
                        grd.SetCellValue(dRowM, "Row12", Math.Round(dr("MinOrderQty"), ModuleEnums.RoundOff.Qty))

                        grd.SetCellValue(dRowM, "Row13", Math.Round(dr("DefaultQty"), ModuleEnums.RoundOff.Qty))
                        grd.SetCellValue(dRowM, "Row14", Math.Round(dr("MaxQty"), ModuleEnums.RoundOff.Qty))


                        grd.SetCellValue(dRowM, "Row15", dr("Reorder_Period_Days"))

                        If CInt(dr("Per_Priority_Id1")) = 0 Then
                            grd.SetCellValue(dRowM, "Row16", "")
                        Else
                            grd.SetCellValue(dRowM, "Row16", dr("Per_Priority_Id1"))

                        End If

                        ' The "M" tag is written again here, as it is by Style_AddNewRow.
                        grd.Item(dRowM, 1) = "M"

                        ' The M row carries the same item ID as the R row, so DeleteEntry finds
                        ' the item from either row.
                        dtID.Rows.Add(New Object() {dr("ID"), dRowM})
                    End If
                    grd.ResumeLayout()

                End If
            Next
            ' iRow points one row past the last M row. Two items leave iRow at 6, giving 5 rows;
            ' no shown item leaves 2, giving 1.
            grd.RowCount = iRow - 1
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
        End Try


    End Sub


#End Region

#Region "FindStockItem"

    Private Function FindStockItem() As Boolean

        ' The wait cursor is reset in Finally, so it is restored even when the fetch throws.
        Cursor.Current = Cursors.WaitCursor
        Try
            ' The rows for m_iStockGroupID come from the named SQL file. Other tables are not read
            ' here.
            dttblReorder = m_db.GetData("lib/Items/GetReorderLevelData.sql", m_iStockGroupID)

            Return True
        Catch ex As Exception
            TPMessageBox.Show(ex.Message)
            Return False
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region


#Region "Process command key"
    'Intercept the Ctrl+S & Delete key press event
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
       ByVal keyCode As System.Windows.Forms.Keys) As Boolean

        Select Case keyCode
            ' Ctrl+S saves and returns True, so the key is not passed on.
            Case Keys.Control Or Keys.S
                Call Save() ' Saving
                Return True
            Case Keys.Delete
                Dim IsGridFocused As Boolean = grd.ContainsFocus

                ' Recomputed to also require that no cell is being edited.
                IsGridFocused = grd.ContainsFocus AndAlso Not grd.IsCurrentCellInEditMode

                ' Delete is swallowed while the grid holds focus outside edit mode, so it does not
                ' reach the grid. During editing it passes to the base class and deletes text as
                ' usual.
                If IsGridFocused = True Then
                    Return True
                End If
        End Select

        Return MyBase.ProcessCmdKey(msg, keyCode)
    End Function
#End Region

#End Region

End Class
