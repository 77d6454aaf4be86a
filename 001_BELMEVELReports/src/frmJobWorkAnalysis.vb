' Collects report options, builds the merged report data on a background worker, and provides
' helpers that lay that data out in the grid. SetParam(Object) stores the options. The
' parameterless SetParam fills in defaults when no options are set, rejects repeated groupings,
' clears the shared JobWorkAnalysisMergeData and starts the worker, whose DoWork stores its result
' in merge. ShowGridNewVer, FillHeader and FillBudgetHeader all read merge, so they need a
' finished run first. FillXmlMergeData walks the row tree recursively to write indented names, and
' FillMergeAmount writes amounts into two column blocks. FillHeader and SetarrColumnrangeDetails
' share the first entry of arrColumnRange.
Imports System.Windows.Forms
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports Reports.Data
Imports System.ComponentModel
Imports WCL = Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Grid
Imports DevExpress.XtraReports.UI

<Serializable()> _
Partial Public Class frmJobWorkAnalysis
    Inherits BaseReports
    Implements IReportForm, IWindowID
    ''' <summary>
    ''' Report options, either set by SetParam(Object) or created with defaults by the parameterless
    ''' SetParam; Customize hands them to its dialog.
    ''' </summary>
    Private DisplayOptions As ParamJobWorkAnalysis
    ''' <summary>
    ''' Created once on first refresh and then reused, being cleared before every run rather than
    ''' replaced.
    ''' </summary>
    Dim jobDataMerge As JobWorkAnalysisMergeData
    ''' <summary>
    ''' Tree of rows and column groups produced by the worker run; the grid-filling helpers read it
    ''' and assume it is already set.
    ''' </summary>
    Private merge As Collection.BalanceSheet.Data
    ''' <summary>
    ''' In the shown methods only element 0 is used, as the column layout for the first column
    ''' group.
    ''' </summary>
    Private arrColumnRange() As ColumnRange(Of ParamJobWorkAnalysis)
    Private arrColGroupId() As String
    Private arrCompanyDate As ArrayList
    Private arrTotal() As Decimal
    Private data As Collection.BalanceSheet.Data
    Dim flagAutoRepeat As Boolean
    Dim dicAmount As Hashtable
    Dim bRefreshRecord As Boolean
    ''' <summary>
    ''' dStartRow is passed ByRef into FillXmlMergeData; because it is a field, the field itself
    ''' advances and ends one past the last name row written.
    ''' </summary>
    Dim iStartCol, dStartRow, iTotalCol As Integer


    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function

    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport

    End Sub

    Public Overloads Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        'not used for this report
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return Nothing
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle

        GetReportTitle = "Material Flow - Material Out"


    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException for an object of another type; Nothing is stored as
    ''' Nothing, and the parameterless overload will then replace it with defaults.
    ''' </summary>
    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        DisplayOptions = CType(Options, ParamJobWorkAnalysis)
    End Sub

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' The defaults span 1 January of the current year through today and apply only when no
        ' options were set beforehand.
        If DisplayOptions Is Nothing Then DisplayOptions = New ParamJobWorkAnalysis With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today}

        ' Uniqueness is checked between every pair of chosen groups. A group that is NONE is
        ' not compared.
        If DisplayOptions.Group1Order <> eColumn.NONE _
        OrElse DisplayOptions.Group2Order <> eColumn.NONE _
        OrElse DisplayOptions.Group3Order <> eColumn.NONE Then
            ' For example, Group1 = Group3 = the same column with Group2 = NONE fails the third
            ' test and shows the warning, while Group1 = Group2 = NONE passes because the NONE
            ' guard stops that comparison.
            If (DisplayOptions.Group2Order <> eColumn.NONE AndAlso DisplayOptions.Group2Order = DisplayOptions.Group1Order) _
            OrElse (DisplayOptions.Group2Order <> eColumn.NONE AndAlso DisplayOptions.Group2Order = DisplayOptions.Group3Order) _
            OrElse (DisplayOptions.Group1Order <> eColumn.NONE AndAlso DisplayOptions.Group1Order = DisplayOptions.Group3Order) Then
                MessageBox.Show("Choose Unique Groups.", "Grouping", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Leaving here starts no run, so merge keeps the result of the previous run.
                Exit Sub
            End If
        End If


        ' Created lazily so the first refresh has an object to clear and run.
        If jobDataMerge Is Nothing Then
            jobDataMerge = New JobWorkAnalysisMergeData
        End If

        ' The merge-data object is reused across refreshes and cleared first, so rows from the
        ' previous run do not carry into this one. A refresh while the previous run is still
        ' building is left to that run, which builds from the same merge object.
        If BackgroundReportWorker.IsBusy Then Exit Sub
        jobDataMerge.Clear()
        BackgroundReportWorker.RunWorkerAsync()


    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub
    Private Sub Customize()

        Dim dlg As New frmJobWorkAnalysis_Customize(DisplayOptions)

        dlg.ShowDialog()
        dlg.Dispose()


    End Sub

    Private Sub BackgroundReportWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundReportWorker.DoWork
        ' The worker is started without an argument, so the cast yields Nothing; the called method
        ' does not read its parameter.
        GenerateMaterialConsumptionSummaryReport(CType(e.Argument, ParamJobWorkAnalysis))
    End Sub

    Private Sub GenerateMaterialConsumptionSummaryReport(ByVal param As ParamJobWorkAnalysis)

        ' Runs on the worker thread and replaces merge as a whole with the tree built from
        ' jobDataMerge.
        merge = jobDataMerge.DoWork()

    End Sub
    ''' <summary>
    ''' Walks rows depth first, writing one grid row per expandable row that has children. rowIndex
    ''' is ByRef, so nested calls keep counting from where the parent left off, and level is raised
    ''' before each descent and restored afterwards.
    ''' </summary>
    Private Sub FillXmlMergeData(ByRef rows As Collection.BalanceSheet.RowCollection, ByRef rowIndex As Int32, ByVal nameCol As Int32, ByRef level As Int32)

        Dim Categoriesrow As Collection.BalanceSheet.Row
        Dim indent As Int32

        For Categories As Int32 = 0 To rows.Count - 1
            Categoriesrow = rows(Categories)

            ' This is an Exit Sub, not a skip: the first non-expandable row ends the whole level,
            ' so its later siblings are not visited, while the caller's loop continues with its
            ' own next row.
            If Categoriesrow.Expandable = False Then Exit Sub

            If Categoriesrow.Count > 0 AndAlso rows(Categories).Expandable = True Then
                ' Setting RowCount to rowIndex makes the row being written the last grid row.
                grd.RowCount = rowIndex
                ' The indent is read back from the number already held in the name cell, not from
                ' level.
                indent = CInt(grd.Item(rowIndex, nameCol).CellValue)

                ' For example, a cell holding 0 with a Sign other than "S" becomes indent 2, so
                ' the name is written after two spaces; a Sign of "S" keeps the indent read from
                ' the cell.
                If Categoriesrow.Attributes("Sign").ToString() <> "S" Then
                    indent += 2
                    grd.Item(rowIndex, nameCol).CellValue = indent
                End If

                grd.Item(rowIndex, nameCol).CellValue = Space(indent) & Categoriesrow.Attributes("Name").ToString()
                rowIndex = rowIndex + 1
                level = level + 1
                FillXmlMergeData(Categoriesrow.Rows, rowIndex, nameCol, level)
                level = level - 1

            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes each column's amount twice: the first block uses childAmountCol + i + 1 and the
    ''' second block is shifted by col.Count + 1. For example, childAmountCol 2 with three columns
    ''' fills 3, 4, 5 and then 7, 8, 9, leaving column 6 empty. bShowPercent puts the value in the
    ''' percent column of each pair and blanks the amount cell, or the other way round. Each pass
    ''' also appends the level to grd.Reports, at indexes i and i + col.Count.
    ''' </summary>
    Private Sub FillMergeAmount(ByVal rowIndex As Int32, ByVal childAmountCol As Int32, ByVal cAmountCol As Int32, ByVal perCol As Int32, ByVal col As ColGroup, ByVal level As Int32, Optional ByVal bShowPercent As Boolean = False, Optional ByVal bUnderline As Boolean = False)
        Dim amount, percent As Decimal
        Dim iChildAmountCol, iPerCol As Int32
        Dim childAmount As Decimal = 0
        Dim perAmount As Decimal = 0
        Dim reportlevel As Int32Collection

        Dim cAmount As Decimal = 0


        For i As Int32 = 0 To col.Count - 1

            perAmount += col(i).Amount

            reportlevel = New Int32Collection
            reportlevel.Level = level
            grd.Reports(i).Add(reportlevel) ' populate level in report collection

            iChildAmountCol = childAmountCol + i + 1
            iPerCol = perCol + i + 1


            If bShowPercent = False Then
                ' The first block stores the amount as Double, while the second block stores the
                ' Decimal as it is.
                grd.Item(rowIndex, iChildAmountCol).CellValue = CType(col(i).Amount, Double)
                grd.Item(rowIndex, iChildAmountCol).Row.Cells(iChildAmountCol).Parent.Item(rowIndex, iPerCol).CellValue = ""
            Else
                grd.Item(rowIndex, iChildAmountCol).CellValue = ""
                grd.Item(rowIndex, iChildAmountCol).Row.Cells(iChildAmountCol).Parent.Item(rowIndex, iPerCol).CellValue = CType(col(i).Amount, Double)
            End If


            childAmount += col(i).Amount
        Next


        For i As Int32 = 0 To col.Count - 1

            reportlevel = New Int32Collection
            reportlevel.Level = level
            grd.Reports(i + col.Count()).Add(reportlevel) ' populate level in report collection

            iChildAmountCol = childAmountCol + i + 1 + col.Count() + 1
            iPerCol = perCol + i + 1 + col.Count() + 1


            If bShowPercent = False Then
                grd.Item(rowIndex, iChildAmountCol).CellValue = col(i).Amount
                grd.Item(rowIndex, iChildAmountCol).Row.Cells(iChildAmountCol).Parent.Item(rowIndex, iPerCol).CellValue = ""
            Else
                grd.Item(rowIndex, iChildAmountCol).CellValue = ""
                grd.Item(rowIndex, iChildAmountCol).Row.Cells(iChildAmountCol).Parent.Item(rowIndex, iPerCol).CellValue = col(i).Amount
                cAmount += col(i).Amount
            End If

        Next

    End Sub

    ''' <summary>
    ''' Sizes the grid to every row in the merged tree, then writes names into column 1 starting at
    ''' dStartRow.
    ''' </summary>
    Private Sub ShowGridNewVer()

        grd.RowCount = merge.Rows.TotalCount
        Dim level As Int32 = 0

        FillXmlMergeData(merge.Rows, dStartRow, 1, level)

    End Sub

    ''' <summary>
    ''' Sets the column count to endCol and writes a four-column header starting at startcol, for
    ''' example Basis/Rate at 5, Qty/Rate at 6, Amt at 7 and % at 8 when startcol is 5. It needs at
    ''' least two columns in merge.Columns(0).
    ''' </summary>
    Private Sub FillBudgetHeader(ByVal columnName As String, ByVal startcol As Integer, ByVal endCol As Integer)
        Dim topHeaderRow As Integer = 0
        Dim bottomHeaderRow1 As Integer = 1
        Dim bottomHeaderRow2 As Integer = 2
        Dim lowerHeaderRow3 As Integer = 3
        Dim bottomHeaderRow4 As Integer = 4

        With grd

            .ColCount = endCol
            .Item(topHeaderRow, startcol).CellValue = columnName
            .Item(bottomHeaderRow1, startcol).CellValue = merge.Columns(0)(0).Caption
            .Item(bottomHeaderRow2, startcol).CellValue = merge.Columns(0)(1).Caption
            .Item(lowerHeaderRow3, startcol).CellValue = "Basis"
            .Item(bottomHeaderRow4, startcol).CellValue = "Rate"

            .Item(lowerHeaderRow3, startcol + 1).CellValue = "Qty"
            .Item(bottomHeaderRow4, startcol + 1).CellValue = "Rate"

            .Item(lowerHeaderRow3, startcol + 2).CellValue = "Amt"
            .Item(lowerHeaderRow3, startcol + 3).CellValue = "%"

        End With


    End Sub

    ''' <summary>
    ''' Writes each caption of the first column group into rows 2 to 6 at column iColumn + 1, and
    ''' rewrites the group caption and first caption in column 1 on every pass. It then places a
    ''' second header block one column past iTotalColumn.
    ''' </summary>
    Private Sub FillHeader()

        Dim topHeaderRow As Int32 = 0
        Dim bottomHeaderRow1 As Int32 = 1
        Dim bottomHeaderRow2 As Int32 = 2
        Dim bottomHeaderRow3 As Int32 = 3
        Dim bottomHeaderRow4 As Int32 = 4
        Dim bottomHeaderRow5 As Int32 = 5
        Dim bottomHeaderRow6 As Int32 = 6
        Dim topHeaderRow1 As Int32 = 1
        Dim topHeaderRow2 As Int32 = 2
        Dim topHeaderRow3 As Int32 = 3
        Dim topHeaderRow4 As Int32 = 4
        Dim topHeaderRow5 As Int32 = 5
        Dim iChildColabs As Int32 = 0

        Dim iTotalColumn As Int32 = 0

        Dim iStartChildColumn As Int32 = 0
        ' This value is overwritten inside the loop, which sets MaxColumns to 1, 2, 3 and so on as
        ' captions are added. If there are no columns, the loop does not run and iTotalColumn
        ' stays 0.
        arrColumnRange(0).MaxColumns = merge.Columns(0).Count - 1
        iStartChildColumn = arrColumnRange(0).ColumnCount + 1


        With grd

            Dim iColGroupCount As Int32 = 0
            Dim iColumnCounts As Int32 = 0

            Dim iChildAmountCol As Int32 = 2
            Dim iBeginColumn As Int32 = 0
            Dim iBeginColumnoven As Int32 = 0

            Dim iCAmountCol As Int32 = 2
            Dim iPerCol As Int32 = 2
            Dim iMultiColEndCol As Int32 = 3

            ' iColGroupCount is never changed, so only column group 0 is laid out.
            For iColumn As Int32 = 0 To merge.Columns(iColGroupCount).Count - 1


                .Item(topHeaderRow, 1).CellValue = merge.Columns(0).Caption
                .Item(bottomHeaderRow1, 1).CellValue = merge.Columns(0)(0).Caption
                .Item(bottomHeaderRow2, iColumn + 1).CellValue = merge.Columns(0)(iColumn).Caption
                .Item(bottomHeaderRow3, iColumn + 1).CellValue = merge.Columns(0)(iColumn).Caption
                .Item(bottomHeaderRow4, iColumn + 1).CellValue = merge.Columns(0)(iColumn).Caption
                .Item(bottomHeaderRow5, iColumn + 1).CellValue = merge.Columns(0)(iColumn).Caption
                .Item(bottomHeaderRow6, iColumn + 1).CellValue = merge.Columns(0)(iColumn).Caption
                ' iChildColabs grows by iColumn + 2 on each pass; for three columns it goes 2, 5,
                ' 9.
                iChildColabs = iChildColabs + iColumn + 2
                iMultiColEndCol = iChildColabs
                iColumnCounts += 1
                arrColumnRange(0).MaxColumns = iColumnCounts
                iStartChildColumn = arrColumnRange(0).ColumnCount + 1
                iTotalColumn = iStartChildColumn


            Next



            .Item(topHeaderRow, iTotalColumn + 1).CellValue = merge.Columns(0).Caption
            .Item(bottomHeaderRow1, iTotalColumn + 1).CellValue = merge.Columns(0)(0).Caption

            .Item(bottomHeaderRow2, iTotalColumn + 1).CellValue = "BasisofIncentive"
            .Item(bottomHeaderRow3, iTotalColumn + 1).CellValue = merge.Columns(0)(0).Caption
            .Item(bottomHeaderRow4, iTotalColumn + 1).CellValue = merge.Columns(0)(0).Caption
            .Item(bottomHeaderRow5, iTotalColumn + 1).CellValue = merge.Columns(0)(0).Caption
            .Item(bottomHeaderRow6, iTotalColumn + 1).CellValue = merge.Columns(0)(0).Caption


        End With


    End Sub

    ''' <summary>
    ''' Registers the column groups with the first column range, always passing iFixedColCount + 1 =
    ''' 3. A MaxColumns of 1 adds cols(0) with position 2, while a MaxColumns of 3 adds cols(0) to
    ''' cols(2) with positions 1, 2, 3, so cols needs at least MaxColumns entries.
    ''' </summary>
    Public Sub SetarrColumnrangeDetails(ByVal childamountcol As Int32, ByVal camountcol As Int32, ByVal percol As Int32, ByVal cols As ColGroupCollection)
        Dim j As Int32 = 0
        Dim iColGroupCol As Int32 = 1
        Dim iStartChildCol As Int32 = 0
        Dim iChildColCount As Int32 = 0

        Dim iFixedColCount As Int32 = 2


        If arrColumnRange(j).MaxColumns = 1 Then
            Dim col As ColGroup = cols(0)

            arrColumnRange(j).AddColGroup(col.ChildColumnCount, 2, (iFixedColCount + 1))
        Else

            For iColGroup As Int32 = 0 To arrColumnRange(j).MaxColumns - 1
                Dim col As ColGroup = cols(iColGroup)

                arrColumnRange(j).AddColGroup(col.ChildColumnCount, iColGroup + 1, iFixedColCount + 1)

            Next
        End If

    End Sub
    Private Sub frmJobWorkAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportTitle = " %COMPANY% "


    End Sub
    ''' <summary>
    ''' Only Ctrl combinations change scrolling: Ctrl+Up or Ctrl+Down turns AutoScroll on, and any
    ''' other Ctrl key turns it off.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.Control = True Then
            If e.KeyCode = Keys.Down Then
                grd.AutoScroll = True
            ElseIf e.KeyCode = Keys.Up Then
                grd.AutoScroll = True
            Else
                grd.AutoScroll = False
            End If
        End If
    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub frmJobWorkAnalysis_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    Private Sub frmJobWorkAnalysis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Int32)
    End Sub

    ''' <summary>
    ''' The report's XML is taken straight from the grid's own export.
    ''' </summary>
    Protected Overrides Function GetXML() As String
        Return grd.GetXML()
    End Function

End Class
