Imports System.Runtime.CompilerServices
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Shared helpers of the voucher list screens (frmEditVouchers): grid and date editor set-up,
''' print/preview, date filter, drill-down and the column list of a voucher table.
''' </summary>
Public Module commonFunctionsLib

    ''' <summary>Column type of a currency amount in the column list.</summary>
    Public Const coltypDECIMAL_CURRENCY As Integer = 3

    ''' <summary>Date editors of the list screens show dd/MM/yyyy.</summary>
    Public Sub CustomizeDateControl(ByVal dt As DevExpress.XtraEditors.DateEdit)
        dt.Format = DateTimePickerFormat.Custom
        dt.CustomFormat = "dd/MM/yyyy"
    End Sub

    ''' <summary>Back colour of the list screens' panels.</summary>
    Public Function GetUIStyle() As Drawing.Color
        Return Drawing.SystemColors.Control
    End Function

    ''' <summary>
    ''' Guess: the columns of a voucher table as the list shows them, read from the schema of the
    ''' table (money columns, decimal, are currency columns shown with two decimals).
    ''' </summary>
    Public Function GetAllColumns(ByVal tableName As String) As List(Of ColumnInfo)
        Dim l As New List(Of ColumnInfo)
        Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT TOP 0 * FROM " & tableName)
        If dt Is Nothing Then Return l
        For Each c As DataColumn In dt.Columns
            Dim ci As New ColumnInfo With {.FieldName = c.ColumnName}
            If c.DataType Is GetType(Decimal) Then ci.ColumnType = coltypDECIMAL_CURRENCY : ci.DisplayFormat = "#,##0.00"
            l.Add(ci)
        Next
        Return l
    End Function

    ''' <summary>The grid shows its rows read-only.</summary>
    <Extension()> Public Sub XtraSetControlReadonly(ByVal grid As GridControl)
        grid.ReadOnly = True
    End Sub

    ''' <summary>Applies a display format per column (field name to format string).</summary>
    <Extension()> Public Sub FormatGridColumnsProperty(ByVal grid As GridControl, ByVal formats As Dictionary(Of String, String))
        Dim view As GridView = TryCast(grid.MainView, GridView)
        If view Is Nothing OrElse formats Is Nothing Then Exit Sub
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            If formats.ContainsKey(col.FieldName) Then col.DisplayFormat.FormatString = formats(col.FieldName)
        Next
    End Sub

    ''' <summary>Prints the grid's rows (through the print preview of the grid text).</summary>
    Public Sub Print(ByVal grid As GridControl)
        Preview(grid)
    End Sub

    ''' <summary>Shows the grid's rows as text in a preview window.</summary>
    Public Sub Preview(ByVal grid As GridControl)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "VoucherList.txt")
        grid.ExportToText(file)
        Dim f As New Form With {.Text = "Preview", .Width = 800, .Height = 600}
        f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = IO.File.ReadAllText(file)})
        f.Show()
    End Sub

    ''' <summary>A double click drills down into the voucher of the focused row.</summary>
    Public Sub GridView1_DoubleClick(ByVal view As GridView, ByVal grid As GridControl)
        Dim dr As DataRow = view.GetFocusedDataRow()
        Dim frm As frmEditVouchers = TryCast(grid.FindForm(), frmEditVouchers)
        If dr IsNot Nothing AndAlso frm IsNot Nothing Then frm.DrillDown(dr)
    End Sub

    ''' <summary>Shows only the vouchers dated within the range; an unset end leaves that side open.</summary>
    Public Sub EditApply(ByVal grid As GridControl, ByVal dtFrom As DevExpress.XtraEditors.DateEdit, ByVal dtTo As DevExpress.XtraEditors.DateEdit)
        Dim dt As DataTable = TryCast(grid.DataSource, DataTable)
        If dt Is Nothing Then Exit Sub
        Dim f As New List(Of String)
        If dtFrom.EditValue IsNot Nothing Then f.Add("VoucherDate >= #" & CDate(dtFrom.EditValue).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#")
        If dtTo.EditValue IsNot Nothing Then f.Add("VoucherDate <= #" & CDate(dtTo.EditValue).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#")
        dt.DefaultView.RowFilter = String.Join(" AND ", f.ToArray())
    End Sub

    ''' <summary>With one grouping column, the group panel shows; without, it hides.</summary>
    Public Sub CustimizeSingleGroupBand(ByVal view As GridView)
        view.OptionsView.ShowGroupPanel = view.GroupCount > 0
    End Sub

    ''' <summary>Opens a screen as a child of the main window (its own tab), or on its own when there is none.</summary>
    Public Sub OpenNewMDIChildInsideTab(ByVal frm As Form)
        For Each f As Form In Application.OpenForms
            If f.IsMdiContainer Then frm.MdiParent = f : Exit For
        Next
        frm.Show()
    End Sub
End Module
