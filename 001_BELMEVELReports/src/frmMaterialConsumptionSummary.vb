' Shows a material consumption summary with opening, inward, consumption and closing values per
' stock item, grouped in an indented tree. SetParam(Object) stores the options, creates a fresh
' MaterialConsumptionMergeData carrying them, sets the caption, and then builds both grids
' synchronously. ShowGrid asks the merge object to create the data and passes its rows to the
' recursive FillData. The merge object's iRowIndex serves as the running row counter. FillAmount
' writes per-column amounts and adds them into arrTotal.
Imports System.Windows.Forms
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports WCL = Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid


<Serializable()> Partial Public Class frmMaterialConsumptionSummary
    Inherits BaseReports
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Replaced on every SetParam(Object) call, so each call starts from new data built with the
    ''' current options.
    ''' </summary>
    Private materialDataMerge As MaterialConsumptionMergeData
    Private arrColumnRange() As ColumnRange(Of ParamMaterialConsumptionSummary)
    Private arrColGroupID() As String
    ''' <summary>
    ''' FillAmount accumulates into this array by column index, so it must hold at least as many
    ''' entries as the column group has.
    ''' </summary>
    Private arrTotal() As Decimal

    Dim flagAutoRepeat As Boolean
    Dim bRefreshRecord As Boolean
    Private DisplayOptions As ParamMaterialConsumptionSummary

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

    Public Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)

    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function


    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Material Consumption Summary"
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    ''' <summary>
    ''' The order matters: the merge object needs the options before ShowGrid asks it for data, and
    ''' InitializeGrid and ShowGrid reset the grid sizes, so every call rebuilds both grids from
    ''' scratch.
    ''' </summary>
    Public Overrides Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        DisplayOptions = CType(Options, ParamMaterialConsumptionSummary)
        materialDataMerge = New MaterialConsumptionMergeData With {.DisplayOptions = DisplayOptions}
        Text = GetReportTitle()
        InitializeGrid()
        ShowGrid()
    End Sub

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

        ' The default options differ from a new object only by Detailed being True.
        SetParam(New ParamMaterialConsumptionSummary With {.Detailed = True})

    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

    Private Sub Customize()

    End Sub

    ''' <summary>
    ''' Lays out the 5-by-4 totals grid: the header cell in row 1 is left aligned, and "TOTAL" is
    ''' centered in row 2, column 2.
    ''' </summary>
    Private Sub InitializeGrid()

        Dim MainTopHeaderRow1 As Int32 = 0 ' For Main Level Grouping Header
        Dim MainTopHeaderRow2 As Int32 = 1 ' For Currency & CostCentre Two Groups Header

        With grdGT

            .RowCount = 5
            .ColCount = 4

            .Item(MainTopHeaderRow2, 0).HorizontalAlignment = GridHorizontalAlignment.Left
            .Item(MainTopHeaderRow2 + 1, 2).HorizontalAlignment = GridHorizontalAlignment.Center

            .Item(MainTopHeaderRow2 + 1, 2).CellValue = "TOTAL"

        End With

    End Sub


    ''' <summary>
    ''' Clears the rows, widens the Particulars column and writes the five headings on row 0 in
    ''' columns 1 to 5, so data starts on row 1.
    ''' </summary>
    Private Sub ShowGrid()

        grd.ColCount = 5
        grd.RowCount = 0
        grd.ColWidths(1) = 200
        Dim headings As String() = {"Particulars", "Opening Value", "Inward Value", "Consumption", "Closing Value"}
        For i As Integer = 0 To headings.Length - 1
            grd.Alpha(0, i + 1) = headings(i)
        Next
        Dim level As Int32 = 0
        materialDataMerge.iRowIndex = 1

        ' iRowIndex is passed ByRef, so it ends one past the last row written. CreateData runs
        ' here, so the data is rebuilt every time the grid is shown.
        FillData(materialDataMerge.CreateData.Rows, materialDataMerge.iRowIndex, 1, level)

    End Sub

    ''' <summary>
    ''' Walks the tree depth first. An item row writes its name, indented by two spaces per level,
    ''' and its four values in columns nameCol + 1 to nameCol + 4. A group with children writes its
    ''' unindented name and only its consumption, then recurses one level deeper. A group with no
    ''' children gets no grid row.
    ''' </summary>
    Private Sub FillData(ByRef rows As Collection.MaterialConsumptionSummary.RowCollection, ByRef rowIndex As Int32, ByVal nameCol As Int32, ByRef level As Int32)

        Dim Categoriesrow As Collection.MaterialConsumptionSummary.Row
        Dim indent As Int32

        For Categories As Int32 = 0 To rows.Count - 1
            Categoriesrow = rows(Categories)

            ' A stock item's row (not expandable) shows its values under its group.
            If Categoriesrow.Expandable = False Then
                ' Rows are written in increasing order, so raising RowCount to rowIndex adds
                ' exactly the row being filled.
                grd.RowCount = rowIndex
                grd.Alpha(rowIndex, nameCol) = Space(2 * level) & Categoriesrow.Particulars
                Dim values As Decimal() = {Categoriesrow.OpeningValue, Categoriesrow.InwardValue, Categoriesrow.Consumption, Categoriesrow.ClosingValue}
                For i As Integer = 0 To values.Length - 1
                    grd.Float(rowIndex, nameCol + 1 + i) = values(i)
                Next
                rowIndex = rowIndex + 1
                Continue For
            End If

            If Categoriesrow.Count > 0 AndAlso rows(Categories).Expandable = True Then
                grd.RowCount = rowIndex

                grd.Item(rowIndex, nameCol).CellValue = Categoriesrow.Attributes("Name").ToString()
                ' With nameCol 1, nameCol + 3 is column 4, the Consumption heading.
                grd.Float(rowIndex, nameCol + 3) = Categoriesrow.Consumption
                rowIndex = rowIndex + 1

                level = level + 1

                FillData(Categoriesrow.Rows, rowIndex, nameCol, level)

                ' level is ByRef, so it is restored here to keep later siblings at the same
                ' indent.
                level = level - 1

            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes each amount at childAmountCol + i + 1, appends the level to grd.Reports(i), and adds
    ''' the amount to arrTotal(i).
    ''' </summary>
    Private Sub FillAmount(ByVal rowIndex As Int32, ByVal childAmountCol As Int32, ByVal col As Collection.MaterialConsumptionSummary.ColGroup, ByVal row As Collection.MaterialConsumptionSummary.Row, ByVal level As Int32)
        Dim amount As Decimal
        Dim iChildAmountCol As Int32
        Dim childAmount As Decimal = 0
        Dim reportlevel As Int32Collection
        For i As Int32 = 0 To col.Count - 1
            amount = col(i).Amount

            'populate reports collection to append the value in template later on
            reportlevel = New Int32Collection
            reportlevel.Level = level
            grd.Reports(i).Add(reportlevel) ' populate level in report collection

            iChildAmountCol = childAmountCol + i + 1
            ' CInt rounds to the nearest even integer, so 2.5 shows as 2 and 3.5 as 4; an amount
            ' beyond the Int32 range throws OverflowException.
            grd.Item(rowIndex, iChildAmountCol).CellValue = CStr(CInt(amount))
            childAmount += amount
        Next

        Dim wgtAverageCol As Int32 = 0

        For i As Int32 = 0 To col.Count - 1
            wgtAverageCol += 1
            arrTotal(i) += col(i).Amount
        Next

    End Sub

    Private Sub FillHeader()

    End Sub

    Public Sub SetArrColumnRangeDetails(ByVal childAmountCol As Int32, ByVal cols As Collection.MaterialConsumptionSummary.ColGroupCollection)
    End Sub

    Private Sub frmMaterialConsumptionSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub

    Private Sub grd_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
    End Sub

    Private Sub frmJobWorkAnalysis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Int32)
    End Sub

End Class
