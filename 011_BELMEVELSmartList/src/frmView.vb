' Shows one smart list item in a form with a tree on the left and a Syncfusion grouping grid on
' the right. The constructor that takes an item stores it in SLI and then builds the tree from the
' first table of the item's DataSet. It adds one node per row, captioned by that row's report
' title or company column. Selecting a first-level node routes to populateGrid. The ISmartListItem
' overload of populateGrid queries SQL Server for a table named after the item's first table,
' binds the result to the grid and then applies FormatGrid.
#Region " Imports "
Imports System.Data.OleDb
Imports WCLcs
Imports Syncfusion.Grid
Imports Syncfusion.Grid.Grouping
Imports Syncfusion.GridExcelConverter
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.ColorUI
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.Drawing.Printing
Imports System.Threading
Imports UtilityLibrary.DBUtils
#End Region

<ColorScheme(ENUM_COLORSCHEME.SmartList)> _
Public Class frmView


    
#Region "   initialization region"
    ''' <summary>
    ''' Set only by the constructor that takes an item. With the parameterless constructor it stays
    ''' Nothing and the tree is not built.
    ''' </summary>
    Private SLI As ISmartListItem


#Region "  constructors "
    ' constructors 
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' SLI must be assigned before CreateDataTree runs, because the tree is read from SLI.DataSet.
    ''' </summary>
    Public Sub New(ByVal smartList As ISmartListItem)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        SLI = smartList

        CreateDataTree()

        ' For an item whose Name returns "Sales", the caption becomes "Smart List Sales".
        Me.Text = "Smart List " + smartList.Name
        Thread.Sleep(100)
        Application.DoEvents()


    End Sub

#End Region

#Region " form load"


    ' one time setup before it is shown 
    Private Sub frmView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

#End Region

#End Region

#Region " leftside treeview "
    ' use the data in code to populate this tree. 
    Private drcrColumnNames As List(Of String)
    ''' <summary>
    ''' Needs SLI to hold a DataSet with at least one table, because it reads Tables(0) directly.
    ''' Column names are matched only after FormatColumnName, so headers that differ in case,
    ''' spaces, dots or brackets still match.
    ''' </summary>
    Private Sub CreateDataTree()
        tv.Nodes.Clear()

        ' get list of data groupings 

        Dim dataList As DataSet
        Dim dt As DataTable
        Dim reportTitle As String
        Dim table As DataTable
        Dim company As String

        Dim node As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
        dataList = SLI.DataSet
        table = dataList.Tables(0)
        For Each row As DataRow In table.Rows
            reportTitle = ""
            company = ""
            ' Within one row, a later matching column replaces the node built by an earlier one.
            ' If both columns are present, whichever comes further right in the table's column
            ' order captions the node.
            For Each column As DataColumn In table.Columns
                ' A header written "Report Title" normalises to "REPORT_TITLE" and matches here.
                If FormatColumnName(column.ColumnName) = "REPORT_TITLE" Then
                    reportTitle = row(column.ColumnName).ToString
                    node = New Syncfusion.Windows.Forms.Tools.TreeNodeAdv(reportTitle)
                ElseIf FormatColumnName(column.ColumnName) = "COMPANY" Then
                    company = row(column.ColumnName).ToString
                    node = New Syncfusion.Windows.Forms.Tools.TreeNodeAdv(company)
                End If
                If node IsNot Nothing Then node.Tag = 1
            Next
            If node IsNot Nothing Then tv.Nodes.Add(node)
        Next


    End Sub
#End Region

#Region " toolbar "
    Private Sub cmdVisibleColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetVisibleColumns()
    End Sub

#Region " company stuff "

    Private Sub cmdCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.SelectCompany()
    End Sub

    Private Sub cmdOpenCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.SelectCompany()
    End Sub

    Private Sub cmdCloseCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#End Region

#Region " grid formatting "
    ''' <summary>
    ''' Upper-cases the name, drops round brackets, and turns dots and spaces into underscores. For
    ''' example, "Company (No.)" becomes "COMPANY (NO.)", then "COMPANY NO.", then "COMPANY_NO_".
    ''' </summary>
    Private Function FormatColumnName(ByVal name As String) As String
        Return name.ToUpper.Replace("(", "").Replace(")", "").Replace(".", "_").Replace(" ", "_")
    End Function

    ''' <summary>
    ''' Run after the data source is set. It switches off themes, sets the CaptionText cell model's
    ''' font to Verdana, and leaves the table model editable.
    ''' </summary>
    Private Sub FormatGrid()
        Dim tableStyle As GridTableControlCellModel = CType(grd.TableModel.CellModels("CaptionText"), GridTableControlCellModel)
        grd.ThemesEnabled = False
        tableStyle.Font.Facename = "Verdana"
        With grd.TableModel
            .Options.SelectAllToPushTopLeftCorner = False
            .ReadOnly = False

        End With
       
    End Sub

#End Region
#Region " company control on tree and on real grid "

    ''' <summary>
    ''' Hands the currently selected tree node to the node overload of populateGrid.
    ''' </summary>
    Private Function LoadCompany() As Boolean
        ' setup the grid for the selected node 
        populateGrid(Me.tv.SelectedNode)
    End Function


    Private Sub SelectCompany()
        ' call the global routine with the list of companies..   

    End Sub
#End Region
#Region " selection and setup of grid columns "

    Private Sub SetVisibleColumns()

    End Sub
    ' setup the listbox 
    Private Sub getCurrentVisibleColumnsOrder()


    End Sub

#End Region

    ''' <summary>
    ''' Does nothing when no node is selected. Only first-level nodes load the grid; second-level
    ''' and any other levels take no action.
    ''' </summary>
    Private Sub DataTree_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If tv.SelectedNode Is Nothing Then Return
        Select Case tv.SelectedNode.Level
            Case 1 ' company 
                populateGrid(tv.SelectedNode) ' select all lines associated with this company 
            Case 2 ' line item 
        End Select
    End Sub
    Private Sub populateGrid(ByVal node As Syncfusion.Windows.Forms.Tools.TreeNodeAdv)
       
    End Sub


    ''' <summary>
    ''' Builds the query from the item's first table name rather than from its DataSet contents. The
    ''' rows are read again from the database into a new DataTable.
    ''' </summary>
    Private Sub populateGrid(ByVal value As ISmartListItem)

        Dim dt As DataTable = New DataTable

        Dim da As SqlClient.SqlDataAdapter

        Dim strSQL As String

        ' Any "]" in the name is doubled so the name stays inside one bracketed identifier. For
        ' example, "Sales]X" becomes "[Sales]]X]".
        strSQL = "Select * from [" & value.DataSet.Tables(0).TableName.Replace("]", "]]") & "]"

        da = New SqlClient.SqlDataAdapter(strSQL, Utility.GetConnectionString())

        ' The adapter opens the connection for the fill and closes it again, since it is given a
        ' connection string rather than an open connection.
        da.Fill(dt)

        grd.DataSource = dt

        ' Formatting follows the binding so the settings apply to the grid once it holds the new
        ' table.
        Me.FormatGrid()
    End Sub
#Region "  form rendering: cant do much about init. can change behaviour "
    Private Sub PaintBorder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' thix was much attempt to get a border similar to the datagrid. did it help?//
    End Sub
    Private Sub pnlTree_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

#End Region

    Private Sub GridGroupDropArea_PrepareViewStyleInfo(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridPrepareViewStyleInfoEventArgs)
        ' Paints the group drop area cells in the light blue given by RGB 142, 182, 241.
        e.Style.BackColor = Color.FromArgb(142, 182, 241)
    End Sub


#Region " export data to xls "


    Private Sub ExportToExcel()

    End Sub
#End Region

#Region " form toolbar "

    Private Sub ExcelToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ExportToExcel()
    End Sub
    Private Sub VisibleColumnsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ShowFilterToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub GroupToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " other ui events "
    Private Sub grd_TableControlDrawCellDisplayText(ByVal sender As System.Object, ByVal e As Syncfusion.Windows.Forms.Grid.Grouping.GridTableControlDrawCellDisplayTextEventArgs)
        ' background stuff 
    End Sub
#End Region

    ' tasks 
    Private Sub ExitToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
