' Shows a saved smart list in a DevExpress grid and lets the user switch lists, customise, filter,
' group, export, delete rows and swap the grid for pivot reports. On load, LoadViews fills the
' view lookup, loads the chosen list into SLI and hands it to populateGrid, which binds its table
' and then applies CustomizeView and FormatGrid to GridView1. SLI is the state the form shares:
' each view change replaces it, and save, customise and delete all read it. The pivot field and
' grd take turns being visible: a pivot report hides the grid, and populateGrid disposes the pivot
' and shows the grid again. A second group of members keeps deleted rows as serialized copies and
' builds the SQL commands that put them back.
Imports Vista_Api.Localize
Imports BELMEVEL.Reports
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports UtilityLibrary
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.IO

<ColorScheme(905)> Public Class frmSmartList
	Inherits DevExpress.XtraEditors.XtraForm
	Implements IBaseEntity
#Region " Variables "
	''' <summary>
	''' The current smart list. The constructors set it, LoadViews and cboViews_EditValueChanged
	''' replace it, and save, customise, delete and the two grid-formatting steps read it.
	''' </summary>
	Private SLI As ISmartListReport
	''' <summary>
	''' ExportTo builds the suggested export name from this name without its extension, followed by
	''' the chosen format's extension, so "Sales.xls" becomes "Sales.pdf" for a PDF export.
	''' </summary>
	Private defaultFileName As String
	Private ra As ReportAddInAttribute

#End Region

#Region " Constructors "
	Public Sub New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	''' <summary>
	''' The list passed in is selected by its Title when LoadViews runs, and then reloaded from
	''' SmartListViews under that name.
	''' </summary>
	Public Sub New(ByVal smartList As ISmartListReport)
		MyClass.New()
		SLI = smartList
	End Sub
	Public Sub New(ByVal smartList As ISmartListReport, ByVal view As String)
		MyClass.New()
		SLI = smartList
	End Sub
#End Region

#Region " Private Methods "
	Private viewKind As SmartListViews
	''' <summary>
	''' Looks up the named view through the current list and stores it in viewKind; nothing happens
	''' while no list is set.
	''' </summary>
	Private Sub Customize(ByVal smartList As ISmartListReport, Optional ByVal view As String = "(Default)")
		If Not SLI Is Nothing Then
			viewKind = SLI.getView(view)
		End If
	End Sub
	Private Sub ShowGroupFooter()
		'Show GroupFooter
	End Sub
	Private Sub ShowFooterInHeader()
		'Show Footer in GroupHeader
	End Sub
	''' <summary>
	''' A single AllowCustomizing flag turns column moving, filtering and quick hiding on or off
	''' together, and AutoSave controls which parts of the layout are stored.
	''' </summary>
	Private Sub CustomizeView(ByVal view As GridView)
		If SLI Is Nothing Then
			Exit Sub
		End If

		'Options Should allow column move
		view.OptionsCustomization.AllowColumnMoving = SLI.AllowCustomizing
		view.OptionsCustomization.AllowFilter = SLI.AllowCustomizing
		view.OptionsCustomization.AllowQuickHideColumns = SLI.AllowCustomizing

		'AutoSave Allowed
		view.OptionsLayout.StoreAppearance = SLI.AutoSave
		view.OptionsLayout.StoreLayout = SLI.AutoSave
		view.OptionsLayout.StoreVisualOptions = SLI.AutoSave

		'Set Column Layout
		Dim colLayout As ColumnLayout = If(SLI.ColumnLayouts.Count > 0, SLI.ColumnLayouts(0), New ColumnLayout)

		'Set Footer visibility
		view.OptionsView.ShowFooter = SLI.ShowFooters

		'Sort of SmartList
		If SLI.SortColumn1 IsNot Nothing Then
			' Sorting is cleared only when the list names a first sort column, so an earlier sort
			' is kept otherwise and the new keys never stack on top of it. A second sort column
			' without a first one is ignored.
			view.ClearSorting()
			view.SortInfo.Add(SLI.SortColumn1, colLayout.SortOrderEnum)
			If SLI.SortColumn2 IsNot Nothing Then
				view.SortInfo.Add(SLI.SortColumn2, colLayout.SortOrderEnum)
			End If
		End If
	End Sub
	''' <summary>
	''' Rebinds the grid to a list. BeginUpdate is paired with EndUpdate in Finally, so the grid
	''' leaves update mode even on an error. A UserException is passed to the error handler and
	''' formatting still runs; any other exception is rethrown after Finally, and FormatGrid is
	''' skipped.
	''' </summary>
	Private Sub populateGrid(ByVal value As ISmartListReport)
		Try
			grd.BeginUpdate()
			' A list takes the place of a pivot report shown before.
			If pivot IsNot Nothing Then pivot.Dispose() : pivot = Nothing
			grd.Visible = True
			SLI = value
			If SLI.mainView IsNot Nothing Then grd.MainView = SLI.mainView
			CustomizeView(GridView1)
			' The table is bound after the view options are set. FormatGrid runs after EndUpdate,
			' once the columns created from this table are in GridView1.Columns.
			grd.DataSource = SLI.DataTable
		Catch ex As UserException
			GlobalFunctions.belmevelErrorHandler(ex)
		Catch ex As Exception
			Throw
		Finally
			grd.EndUpdate()
			Me.GridView1.OptionsView.ColumnAutoWidth = True
			GridView1.MoveFirst()
		End Try

		FormatGrid()

	End Sub
	''' <summary>
	''' Applies each column layout to the grid column whose FieldName matches it. A layout that
	''' names no column changes nothing, and columns with no layout keep their defaults.
	''' </summary>
	Private Sub FormatGrid()
		If SLI Is Nothing OrElse SLI.ColumnLayouts Is Nothing OrElse SLI.ColumnLayouts.Count = 0 Then
			Exit Sub
		End If

		Dim col As GridColumn


		For Each colLayout As ColumnLayout In SLI.ColumnLayouts
			For Each col In GridView1.Columns
				If col.FieldName = colLayout.ColumnName Then
					col.Name = colLayout.ColumnName
					col.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.Value
					' Caption and Width are optional in a layout; when they are Nothing, the
					' grid's own value stays.
					If colLayout.Caption IsNot Nothing Then col.Caption = colLayout.Caption
					col.VisibleIndex = colLayout.VisibleIndex

					If colLayout.Width IsNot Nothing Then col.Width = CInt(colLayout.Width)
					col.Visible = colLayout.Visible

					col.OptionsColumn.AllowEdit = False

					col.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]

					' Dates use the short date format. Int32 values use "n0" with a Count summary,
					' so 1234567 shows as 1,234,567 in an en-US culture. Decimal columns get a Sum
					' summary, and other types keep their default format with no summary. The
					' summaries appear only when ShowFooters turned the footer on.
					If col.ColumnType Is GetType(System.DateTime) Then
						col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
						col.DisplayFormat.FormatString = "d"
					ElseIf col.ColumnType Is GetType(System.Int32) Then
						col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
						col.DisplayFormat.FormatString = "n0"

						col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
						col.SummaryItem.FieldName = colLayout.ColumnName
					ElseIf col.ColumnType Is GetType(Decimal) Then
						col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
						col.SummaryItem.FieldName = colLayout.ColumnName
					End If

					' Each matched column takes its layout's sort order and index, which can
					' replace the sort CustomizeView set on the same column.
					col.SortOrder = colLayout.SortOrderEnum
					col.SortIndex = colLayout.SortIndex


					' Stops at the first matching column and moves on to the next layout.
					Exit For
				End If
			Next
		Next
	End Sub


	Private Sub DrillDown()
	End Sub

	Private Sub DeleteSelectedItem()
		Dim dr As DataRow
		dr = GridView1.GetDataRow(GridView1.GetSelectedRows(0))

		' Asks for confirmation with localized messages, but only when the first selected handle
		' is a data row (group rows have negative handles).
		If (GridView1.GetSelectedRows(0) >= 0) AndAlso MessageBox.Show(String.Format(GetGlobalResourceObject("InfoMessages", "DeleteSelectedRecords"), GetGlobalResourceObject("Messages", "Records")), Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
			' The list deletes each record from the company (and keeps it for restoring).
			Dim item = TryCast(SLI, BaseSmartListItem)
			' Each selected data row goes to the list's DeleteSelectedItem when the list is a
			' BaseSmartListItem. The rows are then removed from the view either way.
			For Each h As Integer In GridView1.GetSelectedRows()
				If item IsNot Nothing AndAlso h >= 0 Then item.DeleteSelectedItem(GridView1.GetDataRow(h))
			Next
			GridView1.DeleteSelectedRows()
		End If
	End Sub

	Private Sub bbiDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiDelete.ItemClick
		DeleteSelectedItem()
	End Sub
#End Region

#Region " Deleted records (Restore Deleted Data) "
	''' <summary>
	''' The window ID under which the deleted masters are kept (TRestoreMaster,
	''' TRestoreMasterData): RestoreMasters finds this class as "frm" + it.
	''' </summary>
	Friend Const DeletedDataWindowID As String = BELMEVEL.DeletedRecords.MastersWindowID

	''' <summary>
	''' Deletes the row of the table whose key column holds key, in one transaction with a copy of
	''' it kept for Restore Deleted Data; False when there is no such row.
	''' </summary>
	Friend Shared Function DeleteAndKeep(ByVal table As String, ByVal keyColumn As String, ByVal key As Object, ByVal description As String) As Boolean
		' Keeps a copy of the row and deletes it inside one transaction, with the copy taken first
		' while the row still exists. When no row matches, Return leaves the Using block without
		' Commit. Disposing an uncommitted SqlTransaction rolls it back, so the kept copy is
		' dropped as well.
		Using cn As New SqlClient.SqlConnection(Utility.GetConnectionString())
			cn.Open()
			' The table and key column are placed in brackets in the statement text, and the key
			' value is passed as the @key parameter.
			Using tr = cn.BeginTransaction(), delete As New SqlClient.SqlCommand("DELETE FROM [" & table & "] WHERE [" & keyColumn & "] = @key", cn, tr)
				BELMEVEL.DeletedRecords.KeepMaster(table, keyColumn, key, description, tr)
				delete.Parameters.AddWithValue("@key", key)
				If delete.ExecuteNonQuery() = 0 Then Return False
				tr.Commit()
				Return True
			End Using
		End Using
	End Function

	Public Function Title() As String Implements IBaseEntity.Title
		Return "Smart Lists"
	End Function

	''' <summary>
	''' The records deleted from the smart lists (Export = 1 while they are still to restore).
	''' </summary>
	Public Function GetDeletedData() As DataTable Implements IBaseEntity.GetDeletedData
		' Returns only the kept rows for this window that are still waiting (Export = 1);
		' RestoreCommands sets Export to 0 once a row is restored.
		Return TPPIAPI.UT.GetDataTable("SELECT * FROM TRestoreMasterData WHERE WindowID = '" & DeletedDataWindowID & "' AND Export = 1")
	End Function

	''' <summary>
	''' For each kept record: insert it back into its table with its own key, and mark it restored;
	''' then the window leaves the restore list (TRestoreMaster).
	''' </summary>
	Public Function RestoreCommands(ByVal rows As DataRow()) As BELMEVEL.General.Command() Implements IBaseEntity.RestoreCommands
		' Builds the commands and does not run them. Each kept record gives its insert commands
		' followed by the update that marks it restored, and one delete of the window's
		' TRestoreMaster entry comes last. For example, two kept records holding one row each give
		' insert, update, insert, update, delete: five commands. An empty array gives only the
		' delete.
		Dim commands As New List(Of BELMEVEL.General.Command)
		For Each kept As DataRow In rows
			commands.AddRange(InsertCommands(CStr(kept("RowData"))))
			Dim restored As New BELMEVEL.General.Command("UPDATE TRestoreMasterData SET Export = 0 WHERE ID = @ID")
			restored.Parameters.Add("@ID", kept("ID"))
			commands.Add(restored)
		Next
		' Every kept record is back: the window is no longer listed for restore.
		Dim listed As New BELMEVEL.General.Command("DELETE FROM TRestoreMaster WHERE WindowID = @WindowID")
		listed.Parameters.Add("@WindowID", DeletedDataWindowID)
		commands.Add(listed)
		Return commands.ToArray()
	End Function

	''' <summary>
	''' Inserts the kept rows (a data set's XML with its schema, a table per table) back into
	''' their tables with their own keys.
	''' </summary>
	Friend Shared Function InsertCommands(ByVal rowData As String) As List(Of BELMEVEL.General.Command)
		Dim commands As New List(Of BELMEVEL.General.Command)
		Dim ds As New DataSet
		' ReadSchema takes column types and table names from the schema in the XML, so each table
		' name must match a database table.
		ds.ReadXml(New StringReader(rowData), XmlReadMode.ReadSchema)
		For Each dt As DataTable In ds.Tables
			' Computed columns of the table cannot be written.
			Dim schema As New DataTable
			' WHERE 1 = 0 returns no rows, so FillSchema reads only the live table's column
			' metadata. A connection is opened for each table in the data set.
			Using da As New SqlClient.SqlDataAdapter("SELECT * FROM [" & dt.TableName & "] WHERE 1 = 0", Utility.GetConnectionString())
				da.FillSchema(schema, SchemaType.Source)
			End Using
			' Keeps only columns that also exist in the database table. Identity columns are
			' read-only but AutoIncrement, so they are kept and the original keys come back.
			' Computed and other read-only columns are dropped, and so are XML columns the table
			' no longer has.
			Dim cols = dt.Columns.Cast(Of DataColumn).Where(Function(c) schema.Columns.Contains(c.ColumnName) AndAlso (schema.Columns(c.ColumnName).AutoIncrement OrElse Not schema.Columns(c.ColumnName).ReadOnly)).ToList()
			For Each row As DataRow In dt.Rows
				' IDENTITY_INSERT is switched on and off around each insert so explicit identity
				' values are accepted. Parameters are named by position: columns ID and Name give
				' "([ID], [Name]) VALUES (@p0, @p1)".
				Dim insert As New BELMEVEL.General.Command("SET IDENTITY_INSERT [" & dt.TableName & "] ON; " &
					"INSERT INTO [" & dt.TableName & "] (" & String.Join(", ", cols.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" &
					String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & "); SET IDENTITY_INSERT [" & dt.TableName & "] OFF")
				For i As Integer = 0 To cols.Count - 1
					insert.Parameters.Add("@p" & i, row(cols(i)))
				Next
				commands.Add(insert)
			Next
		Next
		Return commands
	End Function
#End Region

#Region " GridControl Events"
	Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
	End Sub

	''' <summary>
	''' Only Ctrl+Delete deletes; a plain Delete key does nothing here.
	''' </summary>
	Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
		'Ctrl+Del Delete records
		Select Case e.KeyCode
			Case Keys.Delete
				If e.Control Then DeleteSelectedItem()
		End Select

	End Sub

	Private Sub GridView1_ShowFilterPopupListBox(ByVal sender As Object, ByVal e As FilterPopupListBoxEventArgs)
	End Sub

#End Region

#Region " Export and print "


	Private Sub BarButtonItemExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExcel.ItemClick
		' Each export button gives a save-dialog filter, a default extension and the grid's
		' matching export method to ExportTo.
		ExportTo("Microsoft Excel Worksheets|*.xls", ".xls", New ExportToHandler(AddressOf grd.ExportToXls))

	End Sub

	Private Sub BarButtonPDF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPDF.ItemClick
		ExportTo("Portable Document Files|*.pdf", ".pdf", New ExportToHandler(AddressOf grd.ExportToPdf))
	End Sub

	Private Sub BarButtonHTML_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonHTML.ItemClick
		ExportTo("HyperText Markup Language|*.htm,*.html", ".html", New ExportToHandler(AddressOf grd.ExportToHtml))
	End Sub

	Private Sub BarButtonMHT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMHT.ItemClick
		ExportTo("Html 4.0|*.mht", ".mht", New ExportToHandler(AddressOf grd.ExportToMht))
	End Sub

	Private Sub BarButtonRTF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRTF.ItemClick
		ExportTo("Rich Text Format|*.rtf", ".rtf", New ExportToHandler(AddressOf grd.ExportToRtf))
	End Sub

	Private Sub BarButtonText_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonText.ItemClick
		ExportTo("Text File|*.txt", ".txt", New ExportToHandler(AddressOf grd.ExportToText))
    End Sub

    ''' <summary>
    ''' Matches the grid's ExportToXxx(fileName) methods, so ExportTo can call any of them the same
    ''' way.
    ''' </summary>
    Public Delegate Sub ExportToHandler(ByVal filename As String)

    'handles exports to different formats
    Private Sub ExportTo(ByVal filter As String, ByVal extension As String, ByVal export As ExportToHandler)
        Dim filename As String

        Me.SaveFileDialog1.Filter = filter
        Me.SaveFileDialog1.DefaultExt = extension
        Me.SaveFileDialog1.FileName = Path.GetFileNameWithoutExtension(Me.defaultFileName) & extension

        If Me.SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            filename = Me.SaveFileDialog1.FileName
            Me.Cursor = Cursors.WaitCursor

            GridView1_DoubleClick(Nothing, Nothing)

            export(filename)

            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub gridControl1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' Check the mouse button being pressed. If the right button, do a hittest
        ' and check the area under the mouse to display the popup menu.

        Dim hi As GridHitInfo
        ' Only the right button leads to a hit test at the mouse position and then to DoShowMenu.
        If (e.Button = MouseButtons.Right) Then
            ' Handle a X/Y condition and Header-specific menu display. 
            hi = Me.GridView1.CalcHitInfo(New Point(e.X, e.Y))


            DoShowMenu(hi)
        End If
    End Sub

    ' Shows the popup menu for the hit area
    Private Sub DoShowMenu(ByVal hi As GridHitInfo)
        Dim grid As GridView = Me.GridView1

        Dim menu As DXPopupMenu = Nothing

        If (hi.HitTest = GridHitTest.Column) AndAlso (Not hi.Column Is Nothing) Then
        End If

    End Sub

    ' GridView's implementation of the ShowGridMenu event 
    Private Sub GridView1_ShowGridMenu(ByVal sender As Object, ByVal e As GridMenuEventArgs) Handles GridView1.ShowGridMenu

        ' Check whether the popup menu's row is a Column Header.
        If e.HitInfo.HitTest <> GridHitTest.Column OrElse e.HitInfo.Column Is Nothing Then Exit Sub
        ' Adds three Fixed options to a column header's menu, with the first one starting a new
        ' group. Each item is created checked when the column's Fixed already equals its style, so
        ' the current setting appears ticked.
        Dim item = CreateCheckItem("Fix Column Left", e.HitInfo.Column, FixedStyle.Left, Nothing)
        item.BeginGroup = True
        e.Menu.Items.Add(item)
        e.Menu.Items.Add(CreateCheckItem("Fix Column Right", e.HitInfo.Column, FixedStyle.Right, Nothing))
        e.Menu.Items.Add(CreateCheckItem("Not Fixed", e.HitInfo.Column, FixedStyle.None, Nothing))
    End Sub
    ''' <summary>
    ''' Sets GridView1.GroupInterval as soon as the item is built, not when it is clicked. The item
    ''' uses the same OnFixedClick handler as the Fixed items.
    ''' </summary>
    Public Function CreateCheckItem(ByVal caption As String, ByVal column As GridColumn, ByVal groupInterval As ColumnGroupInterval) As DXMenuCheckItem
        Dim item As DXMenuCheckItem = New DXMenuCheckItem(caption, False, Nothing, New EventHandler(AddressOf OnFixedClick))
        Me.GridView1.GroupInterval = groupInterval
        item.Tag = New MenuInfo(column, groupInterval)
        Return (item)
    End Function

    ' Support for the Fixed Columns menu
    Public Function CreateCheckItem(ByVal caption As String, ByVal column As GridColumn, ByVal style As FixedStyle, ByVal image As Image) As DXMenuCheckItem
        ' The item is checked when the column is already fixed this way, and its Tag keeps the
        ' column and style for OnFixedClick.
        Dim item As DXMenuCheckItem = New DXMenuCheckItem(caption, column.Fixed = style, image, New EventHandler(AddressOf OnFixedClick))
        item.Tag = New MenuInfo(column, style)
        Return item
    End Function

    ' Menu Item click handler
    Private Sub OnFixedClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The menu item's Tag holds the target column and style, which lets one handler serve
        ' every item.
        Dim info = DirectCast(DirectCast(sender, DXMenuItem).Tag, MenuInfo)
        info.Column.Fixed = info.Style
    End Sub


    ''' <summary>
    ''' Each constructor fills the column and either GroupInterval or Style; the other field keeps
    ''' its default value.
    ''' </summary>
    Private Class MenuInfo
        Public Column As GridColumn
        Public GroupInterval As ColumnGroupInterval
        Public Style As FixedStyle
        Public Sub New(ByVal column As GridColumn, ByVal interval As ColumnGroupInterval)
            Me.Column = column
            Me.GroupInterval = interval
        End Sub
        Public Sub New(ByVal column As GridColumn, ByVal style As FixedStyle)
            Me.Column = column
            Me.Style = style
        End Sub
    End Class
#End Region

#Region " Report/Summary menus "

	Private Sub BarButtonItemPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPreview.ItemClick, BarButtonPreview1.ItemClick
		' The preview buttons and Ctrl+P go through the same save-and-export path as the HTML
		' button.
		ExportTo("HyperText Markup Language|*.htm,*.html", ".html", AddressOf grd.ExportToHtml)
	End Sub

	Private Sub BarButtonColumnChooser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonColumnChooser.ItemClick, BarButtonColumnChooser1.ItemClick
		GridView1.ColumnsCustomization()
	End Sub

	Private Sub BarButtonGroupByBox_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGroupByBox.ItemClick, BarButtonItem22.ItemClick
		' Toggles the group-by panel. EndGrouping syncs BarButtonItem22's pressed state only once
		' a grouping operation ends.
		GridView1.OptionsView.ShowGroupPanel = Not GridView1.OptionsView.ShowGroupPanel
	End Sub

	Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.EndGrouping
		BarButtonItem22.Down = GridView1.OptionsView.ShowGroupPanel
	End Sub


	Private Sub BarButtonFullExpand_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullExpand.ItemClick, BarButtonFullExpand1.ItemClick

		ExpandAllRows(CType(grd.MainView, GridView))
	End Sub

	Private Sub BarButtonFullCollapse_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFullCollapse.ItemClick, BarButtonFullCollapse1.ItemClick

		Dim MasterView As GridView = CType(grd.MainView, GridView)
		' Collapses every detail of the main view, at all levels.
		MasterView.CollapseAllDetails()
	End Sub

	''' <summary>
	''' Collapses all details, then expands again from row 0 when the view has a level in its Tag,
	''' or from the focused row otherwise. BeginDataUpdate and EndDataUpdate wrap this so the view
	''' redraws once.
	''' </summary>
	Public Sub ExpandAllRows(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
		View.BeginDataUpdate()
		View.CollapseAllDetails()

		If Not View.Tag Is Nothing Then
			' This view is the master view
			Dim LevelInfo As DevExpress.XtraGrid.GridLevelNode = CType(View.Tag, DevExpress.XtraGrid.GridLevelNode)

			' Expand the first row
			RecursExpand(View, 0)
		Else
			' This is a detail view
			RecursExpand(View, View.FocusedRowHandle)
		End If

		View.EndDataUpdate()
	End Sub

	''' <summary>
	''' Expands the given master row and opens its first detail view. Every row of that detail is
	''' then visited and expanded. For relation indexes 0 to 3, when detail j exists, the method
	''' calls itself on that detail starting at row 0.
	''' </summary>
	Public Sub RecursExpand(ByVal masterView As GridView, ByVal masterRowHandle As Integer)
		masterView.MakeRowVisible(0, True)
		If (masterView.GetMasterRowExpanded(masterRowHandle)) = False Then
			masterView.ExpandMasterRow(masterRowHandle)
		End If

		' Retreive the detail view 
		Dim ParentView As Views.Grid.GridView = CType(masterView.GetDetailView(masterRowHandle, 0), Views.Grid.GridView)
		' Recursion stops when there is no detail view or the detail's level has no child levels
		' to open.
		If ParentView Is Nothing OrElse ParentView.Level.Nodes.Count = 0 Then
			Exit Sub
		End If
		ParentView.MakeRowVisible(0, True)
		Dim cntr As Integer = 0
		While cntr < ParentView.RowCount

			For j As Integer = 0 To 3
				ParentView.MakeRowVisible(cntr, True)
				' A row expanded on the first j pass now reports as expanded, so the later passes
				' only make it visible.
				If (ParentView.GetMasterRowExpanded(cntr)) = False Then
					ParentView.ExpandMasterRow(cntr)

					' Recursively expand this view
					If Not ParentView.GetDetailView(cntr, j) Is Nothing Then
						RecursExpand(ParentView, 0)
					End If
				End If
			Next
			cntr += 1
		End While

	End Sub

	Private Sub BarButtonClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonClose.ItemClick, BarButtonClose1.ItemClick
		Me.Close()
	End Sub

#End Region

#Region " Form Methods "

	Private Sub frmSmartList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

		' Check for hotkey combinations for View, Modify; Export, Report and Close
		If e.Control = False Then Exit Sub
		' Ctrl+S saves the current list and Ctrl+P runs the preview export; other keys and plain
		' keys are ignored.
		Select Case e.KeyCode
			Case Keys.S
				BarButtonSave_ItemClick(Nothing, Nothing)
			Case Keys.P
				BarButtonItemPreview_ItemClick(Nothing, Nothing)
		End Select
	End Sub

	Private Sub frmSmartList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' The list is loaded before the Reports menu is filled with pivot add-ins.
		LoadViews()
		LoadPivotReports()
	End Sub

#End Region

#Region " Pivot reports "
	''' <summary>
	''' Not Nothing only while a pivot report is shown in place of the grid.
	''' </summary>
	Private pivot As DevExpress.XtraPivotGrid.PivotGridControl

	''' <summary>
	''' The Reports menu lists the pivot report add-ins by title.
	''' </summary>
	Private Sub LoadPivotReports()
		' Adds one menu item per IPivotReport add-in found in this assembly. The add-in's Type is
		' kept in Tag so a new instance can be created on click. Only Load calls this method.
		For Each t In ReportFactory.GetAddIns(GetType(frmSmartList).Assembly, GetType(IPivotReport))
			Dim item As New DevExpress.XtraBars.BarButtonItem With {.Caption = ReportFactory.GetAddInAttribute(t).Pivot.Title, .Tag = t}
			AddHandler item.ItemClick, AddressOf PivotReport_ItemClick
			bsiReports.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(item))
		Next
	End Sub

	''' <summary>
	''' Shows the chosen pivot report, laid out in its first view, in place of the list.
	''' </summary>
	Private Sub PivotReport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
		' Each click creates a new report instance and disposes any pivot shown before. The grid
		' is hidden, not disposed, so populateGrid can show it again.
		Dim report = DirectCast(Activator.CreateInstance(DirectCast(e.Item.Tag, Type)), IPivotReport)
		If pivot IsNot Nothing Then pivot.Dispose()
		pivot = New DevExpress.XtraPivotGrid.PivotGridControl With {.Dock = DockStyle.Fill}
		Me.Controls.Add(pivot)
		pivot.BringToFront()
		grd.Visible = False
		' A report without views (GetViewsList Nothing) is laid out with none; its data is loaded
		' before the layout (Attributes lays out what GetData loaded).
		Dim view As String = If(report.GetViewsList() Is Nothing, Nothing, CStr(report.GetViewsList()(0)))
		report.GetData(view)
		report.LayoutData(pivot, view)
		' The shown pivot is published through SharedSmartListFunctions.PivotGrid.
		SharedSmartListFunctions.PivotGrid = pivot
		BELMEVEL.GlobalFunctions.CenterControl(Me, e.Item.Caption)
	End Sub

#End Region

#Region " Local Object Methods "

	''' <summary>
	''' Rebuilds the list picker and grid. Each call clears the grid's data and columns and
	''' registers a new lookup repository item bound to the view names. It then sets the combo's
	''' source and loads the selected list.
	''' </summary>
	Private Sub LoadViews()
		Dim dt As DataTable
		grd.DataSource = Nothing

		GridView1.Columns.Clear()
		Dim rI As New RepositoryItemLookUpEdit
		grd.RepositoryItems.Add(rI)
		grd.ForceInitialize()

		dt = SmartListViews.getViewNames().Tables(0)
		With rI
			.DisplayMember = "ViewName"
			.ValueMember = "ViewName"
			.KeyMember = "ViewName"
			.DataSource = dt
			cboViews.Properties.BeginInit()
			cboViews.Properties.DataSource = dt
			cboViews.Properties.DisplayMember = "ViewName"

			cboViews.Properties.ValueMember = "ViewName"
			cboViews.Properties.KeyMember = "ViewName"
			cboViews.Properties.EndInit()
		End With

		' Starts on the third view name. A list the window was opened with replaces that choice,
		' matched by its Title.
		cboViews.ItemIndex = 2
		' A window opened on a list shows that list.
		If SLI IsNot Nothing Then cboViews.EditValue = SLI.Title
		' The handlers are attached after the starting selection is set, so on the first call
		' choosing the view does not trigger cboViews_EditValueChanged.
		AddHandler cboViews.Properties.ButtonClick, AddressOf cboViews_ButtonClick
		AddHandler cboViews.EditValueChanged, AddressOf cboViews_EditValueChanged

		' Replaces SLI with the list stored under the selected name, even when a constructor
		' already set it.
		SLI = BELMEVEL.Reports.SmartListViews.loadView(cboViews.EditValue.ToString)

		BELMEVEL.GlobalFunctions.CenterControl(Me, SLI.Title.ToString)
		populateGrid(SLI)
	End Sub

	Private Sub cboViews_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		GridView1.Columns.Clear()
		LoadViews()
	End Sub

	''' <summary>
	''' Reloads the list named by the new value and rebuilds the grid from it. The item index is
	''' saved and set again afterwards, so the selection survives resetting the combo's members.
	''' </summary>
	Private Sub cboViews_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim i As Integer = cboViews.ItemIndex
		GridView1.Columns.Clear()
		Dim dt As DataTable
		grd.DataSource = Nothing

		GridView1.Columns.Clear()
		Dim rI As New RepositoryItemLookUpEdit
		grd.RepositoryItems.Add(rI)
		grd.ForceInitialize()

		dt = SmartListViews.getViewNames().Tables(0)

		cboViews.Properties.DisplayMember = "ViewName"
		cboViews.Properties.ValueMember = "ViewName"
		SLI = BELMEVEL.Reports.SmartListViews.loadView(cboViews.EditValue.ToString)
		cboViews.ItemIndex = i

		BELMEVEL.GlobalFunctions.CenterControl(Me, SLI.Title.ToString)
		populateGrid(SLI)
	End Sub

	Private Sub BarButtonSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSave.ItemClick, BarButtonSave1.ItemClick
		' Saves the current list as it is held in SLI.
		BELMEVEL.Reports.SmartListViews.SaveSmartList(SLI)
	End Sub


	Private Sub BarButtonPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

	End Sub

	Private Sub BarButtonFilter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFilter.ItemClick, BarButtonFilter1.ItemClick, BarButtonItem15.ItemClick
		GridView1.ShowFilterEditor()
	End Sub

	Private Sub GridControl1_ViewRegistered(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.ViewOperationEventArgs)

	End Sub

	Private Sub bbiCustomise_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCustomise.ItemClick, BarButtonItem19.ItemClick
		' Opens customisation on the current list and the grid's main view.
		frmCustomise.CustomiseView(SLI, CType(grd.MainView, GridView))
	End Sub

	Private Sub BarButtonRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRefresh.ItemClick
		' Refresh reruns LoadViews, which selects the current list again by its Title and reloads
		' its data.
		LoadViews()
	End Sub


#End Region

End Class
