' Shows one employee's gratuity breakdown in a Syncfusion grid and can export the same figures to
' an Excel file. The caller passes a DataSet: the first row of its second table holds the employee
' summary, and its first table holds one detail row per line of the breakdown. Load first lays out
' the fixed summary block and captions (FormatGrid), then adds the detail rows and fills the
' summary totals (FillGrid). The Export bar item writes the workbook. Option Strict Off is what
' lets the late-bound arithmetic and comparisons on DataRow values compile.
Option Strict Off
Imports System.Data.SqlClient
Imports BELMEVEL.DAL
Imports BELMEVEL.BLL.Payroll
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

<ColorScheme(ENUM_COLORSCHEME.CS_DEFAULT)> Partial Friend Class frmGratuityDetails
    Implements IReportForm
    ''' <summary>
    ''' Supplied by the caller and read by FormatGrid, FillGrid and ExportToExcel. Nothing in this
    ''' form reloads it.
    ''' </summary>
    Private dsGratuity As DataSet
    ''' <summary>
    ''' Used only to build the export file name.
    ''' </summary>
    Dim EmpID As Integer
    ''' <summary>
    ''' 1-based grid column positions, each the previous plus one: ColHeader is 1 and GratuityAmount
    ''' is 7. GratuityAmount is used only as the last column (count, width and span edge). The
    ''' amount caption sits in EligibilityDays (6).
    ''' </summary>
    Private Enum ECol As Integer
        ColHeader = 1
        MonthsFrom = ColHeader + 1
        MonthsTo = MonthsFrom + 1
        ExtraRow = MonthsTo + 1
        DescriptionRow = ExtraRow + 1
        EligibilityDays = DescriptionRow + 1
        GratuityAmount = EligibilityDays + 1
    End Enum

    ''' <summary>
    ''' Row positions for the summary block are 1 to 6. GridHeader adds 2 to leave row 7 blank,
    ''' which makes it 8, and detail rows start at GridStartRow, which is 9.
    ''' </summary>
    Private Enum ERow As Integer
        EmployeeName = 1
        DatOfJoining = EmployeeName + 1
        TillDate = DatOfJoining + 1
        MonthsWorkedFor = TillDate + 1
        GratuityDaysOfMonth = MonthsWorkedFor + 1
        GratuityEligibleSalary = GratuityDaysOfMonth + 1
        GridHeader = GratuityEligibleSalary + 2
        GridStartRow = GridHeader + 1
    End Enum

    ''' <summary>
    ''' Tables(1).Rows(0) is indexed by FormatGrid and FillGrid without checks, so the DataSet must
    ''' have at least two tables, with a row in the second, before Load runs.
    ''' </summary>
    Public Sub New(ByVal dsGratuity As DataSet, ByVal empID As Integer)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.dsGratuity = dsGratuity
        ' The grid's own command-key handling is switched off. The form then forwards KeyDown to
        ' the grid's ProcessDialogKeyEx and handles Ctrl+Delete and Escape itself in
        ' ProcessCmdKey.
        grd.ProcessCmdKeyEnabled = False
        Me.EmpID = empID
    End Sub

    Private Sub frmGratuityDetails_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        grd.ProcessDialogKeyEx(e)
    End Sub

    Private Sub frmGratuityDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: FormatGrid sets the base row and column counts and the summary texts that
        ' FillGrid then extends and completes.
        FormatGrid()
        FillGrid()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Ctrl+Delete presses the grid's reset button and Escape closes the form. Returning True
        ' marks the key as handled; every other key goes to the base handler.
        If keyData = (Keys.Control Or Keys.Delete) Then
            grd.btnResetGrid.PerformClick()
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function
    Private Sub FormatGrid()
        Dim i, j As Integer

        With grd
            .BeginUpdate()
            .Init()
            ' --Set General Proprties
            .AllowDrop = True
            .DefaultColWidth = 60
            ' The grid starts with nine rows and seven columns: the six summary rows, blank row 7,
            ' caption row 8 and detail row 9, which FillGrid grows from.
            .SetRowCount(ERow.GridStartRow)
            .SetColCount(ECol.GratuityAmount)
            .AllowAddRemove = False
            .ColResize = False
            .RowResize = False
            .ShowColumnHeaders = False
            .ShowRowHeaders = False
            .AutoNumberDirection = Syncfusion.Windows.Forms.Grid.GridAutoNumberDirection.None
            .TrimSpaces = 2

            ' --Set Column Propertes
            .ColWidth(ECol.ColHeader) = 250
            .MergeCellsColMode = Syncfusion.Windows.Forms.Grid.MergeCellsMode.OnlySameContent
            ' Replaces the width set two lines above with the grid's width at Load time minus 75;
            ' for example, a grid 600 wide gives 525.
            .ColWidth(ECol.ColHeader) = grd.Width - 75
            .ColWidth(ECol.MonthsFrom) = 60
            .ColWidth(ECol.MonthsTo) = 60
            .ColWidth(ECol.ExtraRow) = 60
            .ColWidth(ECol.DescriptionRow) = 55
            .ColWidth(ECol.EligibilityDays) = 55
            .ColWidth(ECol.GratuityAmount) = 80
            ' -- Set Row Propeties
            ' --For row section common properties

            For i = ERow.EmployeeName To ERow.GridHeader
                ' Applied to each of rows 1 through 8, blank row 7 included, across columns 1 to
                ' 7, before any text is written.
                .SetCoveredCell(i, ECol.ColHeader, ECol.GratuityAmount, 0)
            Next
            ' --To set header values

            .StaticText(ERow.EmployeeName, ECol.ColHeader) = "Employee Name"
            ' Summary values come from the first row of the second table: field 1 goes beside the
            ' name label and field 2 beside the joining date.
            .StaticText(ERow.EmployeeName, ECol.MonthsFrom) = dsGratuity.Tables(1).Rows(0)(1)
            .StaticText(ERow.DatOfJoining, ECol.ColHeader) = "Date of Joining"
            .StaticText(ERow.DatOfJoining, ECol.MonthsFrom) = dsGratuity.Tables(1).Rows(0)(2)
            .StaticText(ERow.TillDate, ECol.ColHeader) = "Till Date"
            ' Till Date is today's date in the current culture's short format, not a value from
            ' the data.
            .StaticText(ERow.TillDate, ECol.MonthsFrom) = DateTime.Now.ToShortDateString()
            .StaticText(ERow.MonthsWorkedFor, ECol.ColHeader) = "No. of Months Worked For at the And of Till Date"
            .StaticText(ERow.GratuityDaysOfMonth, ECol.ColHeader) = "Gratuity No of Days"
            .StaticText(ERow.GratuityEligibleSalary, ECol.ColHeader) = "Gratuity Eligible Salary "
            ' This is a late-bound + over fields 4, 5 and 7. Numeric values add, so 1000 + 200 +
            ' 300 shows 1500, while two string values would be joined instead.
            .StaticText(ERow.GratuityEligibleSalary, ECol.MonthsFrom) = dsGratuity.Tables(1).Rows(0)(4) + dsGratuity.Tables(1).Rows(0)(5) + dsGratuity.Tables(1).Rows(0)(7)
            .StaticText(ERow.GridHeader, ECol.ColHeader) = "Gratuity days for month of service"

            ' Detail captions sit in columns 2 to 6; column 7 gets no caption.
            .StaticText(ERow.GridHeader, ECol.MonthsFrom) = "From"
            .StaticText(ERow.GridHeader, ECol.MonthsTo) = "To"
            .StaticText(ERow.GridHeader, ECol.ExtraRow) = "No of Months"
            .StaticText(ERow.GridHeader, ECol.DescriptionRow) = "Rate"
            .StaticText(ERow.GridHeader, ECol.EligibilityDays) = "Gratuity Amount"

            .EndUpdate()
            .Show()
        End With

    End Sub
    ''' <summary>
    ''' Walks the first table in order, writing each row at grid row 8 + field 0 and summing field
    ''' 3. It then fills the summary cells FormatGrid left blank. iNumber and dblSum keep their
    ''' last-iteration values after the loop, and that summary uses them.
    ''' </summary>
    Private Sub FillGrid()
        Dim i, iCurrentIndex As Integer
        Dim dblSum, iNumber As Double
        For i = 0 To dsGratuity.Tables(0).Rows.Count - 1
            dblSum = dblSum + dsGratuity.Tables(0).Rows(i)(3)
            ' Field 0 picks the grid row, not the loop index: a value of 1 lands on row 9
            ' (GridStartRow), and a value of 3 lands on row 11.
            iNumber = CInt(dsGratuity.Tables(0).Rows(i)(0))
            With grd
                .BeginUpdate()
                ' The row count becomes 9 + field 0; for example, a value of 3 gives 12 rows, so
                ' row 11, written below, fits.
                .SetRowCount(ERow.GridStartRow + iNumber)
                ' Field 4 is compared with True late-bound. When it is set, rows i + 9 and i + 10
                ' get spans across columns 1 to 7, and the row 8 captions are written again. A row
                ' whose field 0 is 1 takes this path directly; any other row takes it only if the
                ' previous row's field 4 is also set.
                If dsGratuity.Tables(0).Rows(i)(4) = True Then
                    If iNumber = 1.0 Then
                        For j As Integer = ERow.EmployeeName To ERow.GridHeader

                            .SetCoveredCell(i + ERow.GridStartRow + 1, ECol.ColHeader, ECol.GratuityAmount)
                        Next
                        .SetCoveredCell(i + ERow.GridStartRow, ECol.ColHeader, ECol.GratuityAmount, 0)
                        .StaticText(ERow.GridHeader, ECol.MonthsFrom) = "From"
                        .StaticText(ERow.GridHeader, ECol.MonthsTo) = "To"
                        .StaticText(ERow.GridHeader, ECol.ExtraRow) = "No of Months"
                        .StaticText(ERow.GridHeader, ECol.DescriptionRow) = "Rate"
                        .StaticText(ERow.GridHeader, ECol.EligibilityDays) = "Gratuity Amount"
                    Else
                        If dsGratuity.Tables(0).Rows(i - 1)(4) = True Then
                            .SetCoveredCell(i + ERow.GridStartRow + 1, ECol.ColHeader, ECol.GratuityAmount)
                            .SetCoveredCell(i + ERow.GridStartRow, ECol.ColHeader, ECol.GratuityAmount, 0)
                            .StaticText(ERow.GridHeader, ECol.MonthsFrom) = "From"
                            .StaticText(ERow.GridHeader, ECol.MonthsTo) = "To"
                            .StaticText(ERow.GridHeader, ECol.ExtraRow) = "No of Months"
                            .StaticText(ERow.GridHeader, ECol.DescriptionRow) = "Rate"
                            .StaticText(ERow.GridHeader, ECol.EligibilityDays) = "Gratuity Amount"
                        End If

                    End If
                End If
                ' Columns 2 to 5 of the detail row get fields 1, 2, 0 and 3 in that order, and
                ' column 6 gets the amount text.
                .StaticText(ERow.GridStartRow + iNumber - 1, ECol.MonthsFrom) = dsGratuity.Tables(0).Rows(i)(1)
                .StaticText(ERow.GridStartRow + iNumber - 1, ECol.MonthsTo) = dsGratuity.Tables(0).Rows(i)(2)
                .StaticText(ERow.GridStartRow + iNumber - 1, ECol.ExtraRow) = dsGratuity.Tables(0).Rows(i)(0)
                .StaticText(ERow.GridStartRow + iNumber - 1, ECol.DescriptionRow) = dsGratuity.Tables(0).Rows(i)(3)
                ' The amount cell joins field 5 and field 6 with "/- "; for example, 1500 and 12
                ' give "1500/- 12".
                .StaticText(ERow.GridStartRow + iNumber - 1, ECol.EligibilityDays) = CStr(dsGratuity.Tables(0).Rows(i)(5)) & "/- " & dsGratuity.Tables(0).Rows(i)(6)

                .EndUpdate()
                .Show()
            End With
        Next
        ' Uses the last row's field 0 and the rate total formatted to four decimals: a last value
        ' of 24 and rates summing to 10.5 give "24/- 10.5000". With an empty first table it shows
        ' "0/- 0.0000".
        grd.StaticText(ERow.MonthsWorkedFor, ECol.MonthsFrom) = CStr(iNumber) & "/- " & Format(dblSum, "0.0000")
        ' Field 5 of the second table fills the days row. Field 6 goes into column 6 of the
        ' eligible salary row, beside the sum FormatGrid wrote in column 2.
        grd.StaticText(ERow.GratuityDaysOfMonth, ECol.MonthsFrom) = CStr(dsGratuity.Tables(1).Rows(0)(5))
        grd.StaticText(ERow.GratuityEligibleSalary, ECol.EligibilityDays) = dsGratuity.Tables(1).Rows(0)(6)
    End Sub
    ''' <summary>
    ''' Builds a new workbook, fills a "Gratuity" sheet with the summary labels and one sheet row
    ''' per detail row, and saves it under the configured report folder. Any exception goes to
    ''' BELMEVEL.HandleException instead of reaching the caller.
    ''' </summary>
    Private Sub ExportToExcel()
        Try
            Dim excelEngine As Syncfusion.XlsIO.ExcelEngine
            excelEngine = New Syncfusion.XlsIO.ExcelEngine

            Dim Application As Syncfusion.XlsIO.IApplication
            Dim Workbook As Syncfusion.XlsIO.IWorkbook
            Dim Worksheet As Syncfusion.XlsIO.IWorksheet
            Application = excelEngine.Excel
            ' The workbook starts with one sheet. The Gratuity sheet is added after it, and that
            ' first sheet is made active again before saving.
            Workbook = Application.Workbooks.Create(1)
            Worksheet = Workbook.Worksheets(0)
            ' The path is the "Report" app setting plus "\Gratuity", the employee ID and ".xls";
            ' for example, ID 42 gives <Report>\Gratuity42.xls.
            Dim strFilePath As String = System.Configuration.ConfigurationSettings.AppSettings("Report") + "\Gratuity" + CStr(EmpID) + ".xls"

            Dim c As System.Drawing.Color
            c = System.Drawing.Color.LightGray
            Dim GratuitySheet As Syncfusion.XlsIO.IWorksheet
            GratuitySheet = Workbook.Worksheets.Add("Gratuity")
            GratuitySheet.Activate()
            ' A named style with thin black borders on all four edges, assigned to the label block
            ' and to the detail cells below.
            Dim GratuityBordersStyle As Syncfusion.XlsIO.IStyle = Workbook.Styles.Add("Gratuity Style")
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeLeft).LineStyle = Syncfusion.XlsIO.ExcelLineStyle.Thin
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeLeft).ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Black
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeRight).LineStyle = Syncfusion.XlsIO.ExcelLineStyle.Thin
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeRight).ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Black
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeTop).LineStyle = Syncfusion.XlsIO.ExcelLineStyle.Thin
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeTop).ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Black
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeBottom).LineStyle = Syncfusion.XlsIO.ExcelLineStyle.Thin
            GratuityBordersStyle.Borders(Syncfusion.XlsIO.ExcelBordersIndex.EdgeBottom).ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Black
            Dim countRow As Integer = 1
            ' Each pass rewrites the same summary labels, values and captions, then adds one
            ' detail row at sheet row 10 + countRow, so the first detail row lands on row 11. With
            ' no detail rows the loop never runs, and the Gratuity sheet is saved empty.
            For Each dr As DataRow In dsGratuity.Tables(0).Rows
                GratuitySheet.Range("A1:G13").CellStyle = GratuityBordersStyle
                GratuitySheet.Range("A1").CellStyle.Font.Bold = True
                GratuitySheet.Range("A1").Text = "Employee Name"
                GratuitySheet.Range("C1").Text = dsGratuity.Tables(1).Rows(0)(1)
                GratuitySheet.Range("A2").CellStyle.Font.Bold = True
                GratuitySheet.Range("A2").Text = "Date of Joining"
                GratuitySheet.Range("C2").Text = dsGratuity.Tables(1).Rows(0)(2)
                GratuitySheet.Range("A3").CellStyle.Font.Bold = True
                GratuitySheet.Range("A3").Text = "Till Date"
                GratuitySheet.Range("C3").Text = DateTime.Now.ToShortDateString
                GratuitySheet.Range("A4").CellStyle.Font.Bold = True
                GratuitySheet.Range("A4").Text = "No. of Month Worked For"
                GratuitySheet.Range("A5").CellStyle.Font.Bold = True
                GratuitySheet.Range("A5").Text = "At the end of Till Date"
                ' Months worked here is the number of detail rows, whereas the grid shows the last
                ' row's field 0.
                GratuitySheet.Range("C5").Text = dsGratuity.Tables(0).Rows.Count
                GratuitySheet.Range("A6").CellStyle.Font.Bold = True
                GratuitySheet.Range("A6").Text = "Gratuity No of Days"
                GratuitySheet.Range("C6").Text = dsGratuity.Tables(1).Rows(0)(5)
                GratuitySheet.Range("A7").CellStyle.Font.Bold = True
                GratuitySheet.Range("A7").Text = "Gratuity  Eligible Salary"
                ' The same late-bound sum of fields 4, 5 and 7 as the grid's eligible salary cell.
                GratuitySheet.Range("C7").Text = dsGratuity.Tables(1).Rows(0)(4) + dsGratuity.Tables(1).Rows(0)(5) + dsGratuity.Tables(1).Rows(0)(7)
                GratuitySheet.Range("C10").CellStyle.Font.Bold = True
                GratuitySheet.Range("C10").CellStyle.Locked = True
                GratuitySheet.Range("C10").HorizontalAlignment = Syncfusion.XlsIO.ExcelHAlign.HAlignCenter

                GratuitySheet.Range("C10").CellStyle.ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Periwinkle
                ' The captions on row 10 use columns C, E, F, G and H; column D stays empty.
                GratuitySheet.Range("C10").Text = "From"
                GratuitySheet.Range("E10").CellStyle.Font.Bold = True
                GratuitySheet.Range("E10").CellStyle.Locked = True
                GratuitySheet.Range("E10").HorizontalAlignment = Syncfusion.XlsIO.ExcelHAlign.HAlignCenter
                GratuitySheet.Range("E10").CellStyle.ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Periwinkle
                GratuitySheet.Range("E10").Text = "To"
                GratuitySheet.Range("F10").CellStyle.Font.Bold = True
                GratuitySheet.Range("F10").CellStyle.Locked = True
                GratuitySheet.Range("F10").HorizontalAlignment = Syncfusion.XlsIO.ExcelHAlign.HAlignCenter
                GratuitySheet.Range("F10").CellStyle.ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Periwinkle
                GratuitySheet.Range("F10").Text = "No. of Month"
                GratuitySheet.Range("G10").CellStyle.Font.Bold = True
                GratuitySheet.Range("G10").CellStyle.Locked = True
                GratuitySheet.Range("G10").HorizontalAlignment = Syncfusion.XlsIO.ExcelHAlign.HAlignCenter
                GratuitySheet.Range("G10").CellStyle.ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Periwinkle
                GratuitySheet.Range("G10").Text = "Rate"
                GratuitySheet.Range("H10").CellStyle.Font.Bold = True
                GratuitySheet.Range("H10").CellStyle.Locked = True
                GratuitySheet.Range("H10").HorizontalAlignment = Syncfusion.XlsIO.ExcelHAlign.HAlignCenter
                GratuitySheet.Range("H10").CellStyle.ColorIndex = Syncfusion.XlsIO.ExcelKnownColors.Periwinkle
                GratuitySheet.Range("H10").Text = "Gratuity Amount"
                GratuitySheet.Range("A1:G13").CellStyle = GratuityBordersStyle
                GratuitySheet.Range("A" & (10 + countRow)).CellStyle = GratuityBordersStyle
                GratuitySheet.Range("A" & (10 + countRow)).CellStyle.NumberFormat = "0.00"
                ' Detail columns follow the grid's order: C gets field 1, E field 2, F field 0, G
                ' field 3, and H the field 5 and 6 amount text.
                GratuitySheet.Range("C" & (10 + countRow)).Text = dr(1)
                GratuitySheet.Range("C" & (10 + countRow)).CellStyle = GratuityBordersStyle
                GratuitySheet.Range("E" & (10 + countRow)).Text = dr(2)
                GratuitySheet.Range("E" & (10 + countRow)).CellStyle = GratuityBordersStyle
                GratuitySheet.Range("F" & (10 + countRow)).Text = dr(0)
                GratuitySheet.Range("G" & (10 + countRow)).Text = dr(3)
                GratuitySheet.Range("H" & (10 + countRow)).Text = CStr(dr(5)) & "/- " & CStr(dr(6))
                ' Autofit runs on every pass, over the range used so far.
                GratuitySheet.UsedRange.AutofitColumns()
                countRow = countRow + 1
            Next
            'Set One cell sheet as active
            Workbook.Worksheets(0).Activate()
            ' Worksheet is the workbook's first, empty sheet; selecting A1 there leaves that sheet
            ' active in the saved file.
            Worksheet.Range("A1").Select()
            Workbook.SaveAs(strFilePath)
            MessageBox.Show("Gratuity Successfully saved to  " & strFilePath, "Contoso Ltd", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            BELMEVEL.HandleException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+Delete does nothing here because the form's ProcessCmdKey handles it, and Escape closes
    ''' the form. Any other key is sent to Form.ProcessDialogKey on the active MDI child, or on this
    ''' form when there is none.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        If e.KeyCode = Keys.Delete AndAlso (e.Modifiers = Keys.Control) Then
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
            Dim frm As Form
            If Me.ActiveMdiChild Is Nothing Then
                frm = Me
            Else
                frm = Me.ActiveMdiChild
            End If
            Dim p As New GridExtensions.GridKeyEventArgs(grd, e)
            ' ProcessDialogKey is Protected, so reflection is needed to call it on another form
            ' instance. Only the key code is passed, so modifier keys are not included, and the
            ' Boolean result is ignored.
            GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {e.KeyCode})

        End If
    End Sub

    Private Sub barClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barClose.ItemClick
        Me.Close()
    End Sub

    Private Sub barExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barExport.ItemClick
        ExportToExcel()
    End Sub

#Region "IReportForm"
    ''' <summary>
    ''' The form's content comes from the constructor, Load and the bar items; the IReportForm
    ''' members below have empty bodies or return fixed values.
    ''' </summary>
    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return ""
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        ' A fixed two-entry array with both entries False.
        Dim MergeOrder() As Boolean = {False, False}
        Return MergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' Returns Nothing, so callers get no grid array from this form.
        Return Nothing
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub
    ''' <summary>Rebuilds the report (IReport).</summary>
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' UpdateReport has an empty body, so a refresh leaves the grid as Load built it.
        UpdateReport()
    End Sub
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Gratuity"
    End Function
#End Region

End Class
