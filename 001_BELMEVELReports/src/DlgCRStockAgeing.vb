' Customize dialog for the stock ageing report that keeps a parameter object handed in through
' UpdateControls and, in UpdateReportParameters, writes the combo query selections, two check
' boxes, ageing style and grid ageing periods back into it. On load it fills the ageing style
' combo from a stored procedure and builds a From / To day grid with one data row under its
' heading row. Cell edits keep days non-negative with From below To. Periods are packed into the
' grid Tag as tab-separated text, which TransferAgingPeriodsInGrid unpacks into rows.
#Region " imports "
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.UI
Imports System.Windows.Forms.CheckBox
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports GridExtensions
Imports BELMEVEL.UI.Utilities

#End Region

<Serializable()> _
Partial Public Class DlgCRStockAgeing
    Implements BELMEVEL.IReportCustomizeDialog

    ''' <summary>Text of an option grid cell left at its default (blanked when the periods are saved).</summary>
    Private Const cUIOptionsDef As String = GridExtensions.DataEntryGrid.UIOptionsDefault

    ''' <summary>
    ''' Hands the form's picture box and OK / Cancel buttons to the base class before MyBase.Init
    ''' gets the starting tab and user tab index; the date tab is always flagged hidden, while the
    ''' chart tab flag follows bChartTab.
    ''' </summary>
    Public Sub New(ByVal prop As ParamNewStockAgeingAnalysis, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.ChartTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        TranslateMyGUI()
        'Add any initialization after the InitializeComponent() call

        'Hide Chart tab
        _bHideChartTabIndex = bChartTab

        'Date Tab
        _bHideFunctionalDatesTabIndex = True

        sWindowID = strWindowID
        MyBase.pbxOptions = pbxOptions
        MyBase.cmdOK = cmdOK
        MyBase.cmdCancel = cmdCancel
        MyBase.Init(Me, eTab, iUserTabIndex)


        ' Fix AddIn problem: can only add to a form that is active.
        If Not selectControl Is Nothing Then
            SetControlActive(selectControl)
        End If

    End Sub

    ''' <summary>
    ''' Parameter object the dialog fills; it stays Nothing until UpdateControls runs, and
    ''' UpdateReportParameters does nothing while it is Nothing.
    ''' </summary>
    Public DisplayOptions As ParamNewStockAgeingAnalysis
    ''' <summary>
    ''' Set by the constructor and returned unchanged by GetReportWindowID.
    ''' </summary>
    Dim sWindowID As String

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' CType raises InvalidCastException if prop is another type; Nothing is stored as is.
        DisplayOptions = CType(prop, ParamNewStockAgeingAnalysis)
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        If DisplayOptions Is Nothing Then
            Exit Sub
        End If

        ' Each combo refreshes its SystemQueryInfo before the copy, so the parameters get the
        ' current selection.
        cboGroups.UpdateSystemQueryInfo()
        DisplayOptions.SystemQueryGroups = cboGroups.SystemQueryInfo

        cboAppName.UpdateSystemQueryInfo()
        DisplayOptions.SystemQueryAppName = cboAppName.SystemQueryInfo

        cboShowGraph.UpdateSystemQueryInfo()
        DisplayOptions.SystemQueryGraphs = cboShowGraph.SystemQueryInfo

        cboShowGraphByValues.UpdateSystemQueryInfo()
        DisplayOptions.SystemQueryGraphsByValues = cboShowGraphByValues.SystemQueryInfo

        ' Values are trimmed before TransferAgingPeriods reads them, and the Tag it builds becomes
        ' sAgeingCatgories.
        grd.TrimValues()
        Me.TransferAgingPeriods()
        DisplayOptions.sAgeingCatgories = grd.Tag
        DisplayOptions.bDisplayExpiredItems = Me.chkShowExpired.Checked
        DisplayOptions.bDisplayAmount = Me.chkShowAmount.Checked
        DisplayOptions.sSelectedAgeingStyle = Me.cboAgeingStyle.Tag


    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillAgeingStyleCombo()
        GridSettings()
        ' Applies a stored column layout string once GridSettings has created the columns and
        ' first row.
        Dim colNames() As String = New String() {"GridSave 1~1.0.71~1048974~False", "GridSave 1~1.0.71~1048974~False"}
        Me.grd.StringsToColumns(colNames)
    End Sub

    Public Function GetObjectToSerialize() As Object
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String
        Return sWindowID
    End Function

    Private Sub FillAgeingStyleCombo()
        Dim dm As DataManager
        dm = ReportBuilder.GetDataManager(eReports.StockAgeingAnalysis)
        ' Each returned row adds AgeingName as item text with StyleID as its value; the first item
        ' is selected only when rows came back.
        dm.SQLString = "Exec spAPReportsGetAgeingStyleInfo"
        Dim dt As DataTable = dm.Fill()
        If (dt.Rows.Count > 0) Then
            For index As Integer = 0 To dt.Rows.Count - 1
                cboAgeingStyle.AddItem(dt.Rows(index)("AgeingName").ToString, dt.Rows(index)("StyleID"))
            Next
            cboAgeingStyle.SelectedIndex = 0
        End If
    End Sub


#Region " Grid Functionality "
    Private Sub GridSettings()
        With Me.grd
            ' Column 2 has width 0 and no edit style, leaving From (column 0) and To (column 1) as
            ' the inputs; row 0 holds the headings.
            .NumberColumns = 3
            .ColumnWidthDefault = 80
            .ColumnHeadingsFont = New Font(grd.Font.Name, 7, FontStyle.Bold)
            .ColumnHeadingsHeight = 13
            .TextMatrix(0, 0) = "'From'(Days)"
            .TextMatrix(0, 1) = "'To'(Days)"
            .ColumnWidth(0) = 75
            .ColumnWidth(1) = 75
            .ColumnWidth(2) = 0
            .ColumnEditStyle(2) = eEditStyles1.esNone

            Dim dtgrdVA As DataTable = Nothing
            dtgrdVA = New DataTable
            grd.DataSource = dtgrdVA

            ' Inserts row 1, the single period row TransferAgingPeriods reads.
            AddRow(0)

            'Only integer edit mask is allowed now.Can change for special cases.
            'used by client to set upper bound of check
            Call .setRangeCheck(1, 1, CStr(9999))
        End With
    End Sub

    ''' <summary>
    ''' Rows go one below rowIndex because row 0 is the heading row; a negative index is ignored.
    ''' </summary>
    Private Sub AddRow(ByVal rowIndex As Integer)
        If rowIndex < 0 Then Exit Sub

        Call grd.InsertRow(rowIndex + 1)
        Call CellStyles(rowIndex + 1)
    End Sub

    Private Sub CellStyles(ByVal rowIndex As Integer)
        With grd
            .CellHorizontalAlign(rowIndex, 0) = eCellJustify.MiddleLeft
            .CellHorizontalAlign(rowIndex, 1) = eCellJustify.MiddleLeft

        End With
    End Sub

    ''' <summary>
    ''' A negative rowIndex returns False with no message. A cell below zero fails first; then the
    ''' row fails unless Val of To exceeds Val of From, e.g. From 30, To 30 fails while From 0, To
    ''' 30 passes. Val treats an empty cell as 0.
    ''' </summary>
    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
        If rowIndex < 0 Then Exit Function

        With grd
            If colIndex = 0 Or colIndex = 1 Then
                If (grd.TextMatrix(rowIndex, colIndex) < 0) Then
                    'The Aging period should be in positive days
                    MessageBox.Show(ELDEVIAResources.getMessage(460030))
                    Return False
                End If
                If (Val(grd.TextMatrix(rowIndex, 1)) <= Val(grd.TextMatrix(rowIndex, 0))) Then
                    'The 'From Day' should be smaller than the 'to day'.
                    MessageBox.Show(ELDEVIAResources.getMessage(460004))
                    Return False
                End If
            End If

        End With
        Return True
    End Function


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.validateCell
        If colIndex = 0 Or colIndex = 1 Then
            If ValidateGrid(rowIndex, colIndex, value) = False Then
                ' A rejected value is replaced by 0 and the edit cancelled, so invalid days never
                ' stay in the cell.
                Me.grd.TextMatrix(rowIndex, colIndex) = 0
                Cancel = True
            End If
        End If
    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
        If rowIndex < 0 Then
            Exit Sub
        End If

        With grd
            If colIndex = 0 Or colIndex = 1 Then
                ' Blank From or To cells become 0 on leaving, so later checks and the Tag see a
                ' number.
                If (Me.grd.TextMatrix(rowIndex, colIndex) = String.Empty) Then
                    Me.grd.TextMatrix(rowIndex, colIndex) = 0
                End If
            End If
        End With
    End Sub

#End Region

    Private Sub TransferAgingPeriods()
        ' The Tag starts with "0" and cUIOptionsDef, each tab-terminated; with From 0 and To 30 in
        ' row 1 it becomes "0", the default text, "0", "30", before ReplaceUIOptionODefStr blanks
        ' the default text.
        grd.Tag = "0" + Utilities.Chr(Keys.Tab) + cUIOptionsDef + Utilities.Chr(Keys.Tab)
        ' Only row 1 is read, with tab as column separator and Chr(96) as the other separator.
        Dim fromDays As String = grd.getRangeData(1, 0, 1, 0, Utilities.Chr(Keys.Tab), Chr(96), False, True)
        Dim toDays As String = grd.getRangeData(1, 1, 1, 1, Utilities.Chr(Keys.Tab), Chr(96), False, True)
        grd.Tag += fromDays + Utilities.Chr(Keys.Tab) + toDays + Utilities.Chr(Keys.Tab)

        ' Replace cUIOption default strings to nothing
        grd.ReplaceUIOptionODefStr()
    End Sub

    Private Sub TransferAgingPeriodsInGrid()
        ' A Tag holding only the fixed prefix means no periods were stored, so it is cleared and
        ' the grid left untouched.
        If grd.Tag = "0" + Utilities.Chr(Keys.Tab) + cUIOptionsDef + Utilities.Chr(Keys.Tab) Then grd.Tag = ""
        If grd.Tag.ToString.Length = 0 Then Exit Sub

        Dim arrAps() As String
        Dim rowCount As Integer = 0

        arrAps = SplitText(CType(grd.Tag, String), Utilities.Chr(Keys.Tab))
        rowCount = arrAps.Length
        ' Two entries make one row: "0", default, "0", "30" gives 4 entries, so numberNonBlankRows
        ' is 2, and index 2 fills row 1 From, index 3 row 1 To.
        Me.grd.numberNonBlankRows = rowCount \ 2
        ' The leading "0" and cUIOptionsDef pair is skipped; each From / To pair after it fills the
        ' From and To columns of its row (the first pair row 1).
        For i As Integer = 2 To rowCount - 1
            Dim rowColToUse As Integer = i \ 2
            If i Mod 2 = 0 Then
                Call grd.setRangeData(rowColToUse, 0, rowColToUse, 0, arrAps(i))
            Else
                Call grd.setRangeData(rowColToUse, 1, rowColToUse, 1, arrAps(i))
            End If
        Next
    End Sub
End Class
