Imports BELMEVEL
Imports System.Windows.Forms.Cursor
Imports GridExtensions
Imports Syncfusion.Grid.Utility
Imports Syncfusion.Grid
Imports Microsoft.VisualBasic.Compatibility
Imports Syncfusion.Windows.Forms.Grid

<Serializable(), ColorScheme(CType(902, ENUM_COLORSCHEME))> _
Partial Public Class frmColumnarRegister
    Inherits BaseReports
    Implements IReportForm
    Implements IWindowID

    ''' <summary>
    ''' Members number upward from 1, so VDate is 2, PARTICULARS 3 and VType 4.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate
        PARTICULARS
        VType
    End Enum

    Public DisplayOptions As ParamColumnarRegister

    Public Sub New()
        InitializeComponent()
        ' The designer declares the register's grids but never makes them.
        grd = New GridExtensions.MyGridControl With {.Name = "grd", .Dock = DockStyle.Fill}
        grdGT = New GridExtensions.MyGridControl With {.Name = "grdGT", .Dock = DockStyle.Bottom, .Height = 40}
        Controls.Add(grd)
        Controls.Add(grdGT)
        Text = GetReportTitle()
    End Sub

    Dim cGrossTotal As Decimal
    Dim sVoucherDetail As String

    Public IsCustomizeLoaded As Boolean
    Private IsFirstResize As Boolean

    ''' <summary>
    ''' The totals grid and the main grid share one horizontal position; scrolling the totals grid
    ''' moves the main grid to the same left column.
    ''' </summary>
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
        grd.LeftColIndex = grdGT.LeftColIndex
    End Sub

    ''' <summary>
    ''' Nothing is rebuilt unless Needtoload agrees, so a refresh can return without touching either
    ''' grid.
    ''' </summary>
    Public Overloads Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        If Not Me.Needtoload() Then Exit Sub
        ' Entry on the main grid is switched on before the data is loaded, and double-click
        ' drill-down stays ignored until this is set.
        grd.AllowEnter = True
        MyBase.RefreshReport(sender)
        ShowGrid()
        grdGT.AllowEnter = True
        ResizeReport()
        ' The rebuild can move the main grid, so it is put back in line with the totals grid as
        ' the last step.
        grd.LeftColIndex = grdGT.LeftColIndex

    End Sub

    Private Sub frmColumnarRegister_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' ActiveControl.Name is read below, so the handler stops when no control has focus.
        If ActiveControl Is Nothing Then Exit Sub

        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F11
                'Set focus on grid on f11
                If LCase(Strings.Left(ActiveControl.Name, 3)) = "grd" Then
                    ' Any control whose name starts with "grd" is assumed to be a GridControl
                    ' here.
                    CType(Me.ActiveControl, Syncfusion.Windows.Forms.Grid.GridControl).Focus()
                End If
                Exit Sub
        End Select
    End Sub

    Dim dicColumnNo As Hashtable
    Dim rsData, rsAmount, rsItems As ADODB.Recordset

    Private Sub PutValueInCell(ByRef drow As Integer, ByRef lColumn As Integer, ByRef sValue As String, Optional ByRef es As Integer = 11)
        grd.Item(drow, lColumn).Text = sValue
        ' Font and the Individual flag follow the row nature and the value type of the
        ' sVoucherDetail column, not of lColumn.
        SetFont(grd.Item(drow, lColumn), rowLkup(drow).nature, colLkup(sVoucherDetail).ValueType)
        grd.Item(drow, lColumn).Individual = SetIndividual(rowLkup(drow).nature, colLkup(sVoucherDetail).ValueType)
    End Sub

    Private Function GetLedgerName() As String

        ' The ledger name is taken from the first row of aData.
        Return aData(0, 1)

    End Function

    ''' <summary>
    ''' Zero, positive and negative amounts all come back as passed in.
    ''' </summary>
    Private Function PutPrefixWithAmount(ByVal cAmount As Decimal, Optional ByVal Nature As String = "X") As Decimal

        'to avoid 0 in the grid cell
        If cAmount = 0 Then Return 0
        If cAmount > 0 Then
            Return cAmount
        Else
            Return cAmount
        End If
    End Function

    Private Function FetchRecordset(ByVal sLedgerColIDs As String, ByVal sGroupColIDs As String, ByVal bFetchOtherRecords As Boolean) As ADODB.Recordset

    End Function

    Private Sub MakeColumn()

    End Sub

    Private Sub PutColorLine()

    End Sub

    Private Sub AppendColumns()

    End Sub

    Private Sub FillHeaderAndTotal(ByVal iID As Integer, ByVal sName As String, ByVal dataCol As Integer, ByVal cTotal As Decimal, ByVal sNature As String)
    End Sub

    Private Sub PutData()

    End Sub

    Dim dStartrow As Integer
    Dim sReportNature As String

    Private Sub frmColumnarRegister_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmColumnarRegister_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

#Region "Methods"

    Public Sub Customize()
        MyBase.Customize()
    End Sub

    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        SetDisplayOptionSource()
        MyBase.ShowCustomize(eTab, iUserTabIndex, selectControl)
    End Sub

    ''' <summary>
    ''' One row per voucher of the period (with a line on the options' ledger, when one is set):
    ''' date, particulars (party or first ledger), voucher type, then a column per ledger the
    ''' vouchers touch with its amount (debit positive, credit negative); the column totals below.
    ''' </summary>
    Private Sub ShowGrid()
        Dim lines As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT v.VouchersID, v.VoucherDate, v.EntityType, ISNULL(v.PartyName, (SELECT TOP 1 l2.Name FROM AccountingAllocations a2 INNER JOIN LEDGER l2 ON l2.ID = a2.LedgerID WHERE a2.VouchersID = v.VouchersID ORDER BY a2.AccountingAllocationsID)) AS Particulars, " &
            "l.Name, CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END AS Amount " &
            "FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 " &
            "AND (ISNULL(@p2, '') = '' OR EXISTS (SELECT 1 FROM AccountingAllocations a3 WHERE a3.VouchersID = v.VouchersID AND CAST(a3.LedgerID AS nvarchar(20)) = @p2)) ORDER BY v.VoucherDate, v.VouchersID",
            DisplayOptions.StartDate, DisplayOptions.EndDate, If(DisplayOptions.LedgerID, ""))
        Dim ledgers As String() = lines.Rows.Cast(Of DataRow)().Select(Function(r) r("Name").ToString()).Distinct().OrderBy(Function(n) n).ToArray()
        Dim vouchers As Integer() = lines.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("VouchersID"))).Distinct().ToArray()
        grd.ColCount = ECOL.VType + ledgers.Length
        grdGT.ColCount = grd.ColCount
        grd.RowCount = vouchers.Length
        grdGT.RowCount = 1
        For r As Integer = 0 To grd.RowCount
            For c As Integer = 1 To grd.ColCount
                grd(r, c).CellValue = Nothing
                If r = 0 Then grdGT(0, c).CellValue = Nothing
            Next
        Next
        grd.Alpha(0, ECOL.VDate) = "Date"
        grd.Alpha(0, ECOL.PARTICULARS) = "Particulars"
        grd.Alpha(0, ECOL.VType) = "Vch Type"
        grd.ColWidth(ECOL.ID) = 0
        grd.ColWidth(ECOL.PARTICULARS) = 160
        ' The totals sit under their columns.
        grdGT.ColWidth(ECOL.ID) = 0
        grdGT.ColWidth(ECOL.PARTICULARS) = 160
        grdGT.Alpha(0, ECOL.PARTICULARS) = "Grand Total"
        For c As Integer = 0 To ledgers.Length - 1
            grd.Alpha(0, ECOL.VType + 1 + c) = ledgers(c)
        Next
        For Each r As DataRow In lines.Rows
            Dim row As Integer = Array.IndexOf(vouchers, CInt(r("VouchersID"))) + 1
            Dim col As Integer = ECOL.VType + 1 + Array.IndexOf(ledgers, r("Name").ToString())
            grd.Integer(row, ECOL.ID) = CInt(r("VouchersID"))
            grd.Date(row, ECOL.VDate) = CDate(r("VoucherDate"))
            grd.Alpha(row, ECOL.PARTICULARS) = r("Particulars").ToString()
            grd.Alpha(row, ECOL.VType) = r("EntityType").ToString()
            grd.Float(row, col) = grd.Float(row, col) + CDec(r("Amount"))
            grdGT.Float(0, col) = grdGT.Float(0, col) + CDec(r("Amount"))
        Next
    End Sub

    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As GridRowColIndexChangedEventArgs)
        If sender Is grd Then
            grdGT.LeftColIndex = grd.LeftColIndex
        End If
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If ActiveControl Is Nothing Then Exit Sub
        ' F9 drills down only when IsDrillDownOnF9 is 2.
        If e.KeyData = Keys.F9 AndAlso Me.IsDrillDownOnF9 = 2 Then
            ''find the row for which f9 is pressed and ledger of that row is seleced in ledgerID
            ''also consider the merged Ledger. If the ledger is the seleced in mergedLedger then select the correct ledgerID
            If grd.CurrentCell.ColIndex < 3 Then Exit Sub
            Try
                Dim iLedID, iID, colIndex, rowIndex, i As Integer, bSameRow As Boolean
                'It help in executing the report when the f9 is pressed in last blank row otherwise it will display error message.
                'This was happening as cell value was non-numeric
                Dim CellValue As String = CType(grd.Item(grd.CurrentCell.RowIndex, ECOL.ID), String)
                ' Row 0 is never drilled into.
                If grd.CurrentCell.RowIndex >= 1 AndAlso IsIDColumn(grd.CurrentCell.ColIndex) Then
                    SetCursor(enumCursor.wait, Me)
                    ' Val turns blank or non-numeric text into 0, so a blank last row gives ID 0
                    ' instead of an error.
                    iID = Val(CType(grd.Item(grd.CurrentCell.RowIndex, ECOL.ID), System.String))
                    ''Once you have got both the rowindex and the ledger, find the
                    ''corresponding ID reading from down to up
                    For colIndex = grd.CurrentCell.ColIndex - 1 To 0 Step -1
                        bSameRow = False
                        For rowIndex = grd.CurrentCell.RowIndex To 0 Step -1
                            If rowLkup(rowIndex).nature = "N" AndAlso rowIndex <> grd.CurrentCell.RowIndex Then Exit For
                            If rowLkup(rowIndex).nature <> "N" AndAlso rowIndex = grd.CurrentCell.RowIndex Then bSameRow = True
                            If grd.ColIsHidden(colIndex) = False AndAlso rowIndex >= 0 AndAlso rowLkup(rowIndex).nature <> "N" Then
                                ' aData is offset by two from grid columns, so grid column 4 is
                                ' matched against aData column 6.
                                If iID = aData(rowIndex, colIndex + 2) Then  'aData starts with 1
                                    ''rowIndex is the correct row and colIndex is the correct column
                                    DrillDown(rowIndex, IIf(colIndex = 0, grd.CurrentCell.ColIndex - 1, colIndex))
                                    Exit Sub
                                End If
                            End If
                        Next rowIndex
                    Next colIndex
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                Return
            Finally
                SetCursor(enumCursor.default_, Me)
            End Try
        End If

        'Add F11 the setfocus to the grid and db enter..
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F11
                'Set focus on grid on f11
                If LCase(Strings.Left(ActiveControl.Name, 3)) = "grd" Then
                    CType(Me.ActiveControl, Syncfusion.Windows.Forms.Grid.GridControl).Focus()
                End If
                Exit Sub
        End Select
    End Sub

    Protected Overrides Sub ResizeGridForPrinting(ByVal sender As Object, ByVal e As ResizeGridEventArgs)

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        ' Double-clicks do nothing until RefreshReport has enabled entry.
        If Not grd.AllowEnter Then Exit Sub
        ' Setting 2 opens the voucher for editing or only for viewing, by IsEditAllowed; setting 1
        ' opens the ledger list; any other value does nothing.
        If Me.IsDrillDownOnDblClick = 2 Then
            If IsEditAllowed() Then
                sender = Me.mnuEditVoucher
            Else
                sender = Me.mnuViewVoucher
            End If
            Me.SetDisplayOptionSource()
            MainMenuEventHandler(sender, e)

        ElseIf Me.IsDrillDownOnDblClick = 1 Then
            MainMenuEventHandler(Me.mnuShowLedgerList, Nothing)    ''Add events on menu click

        End If
    End Sub

#End Region

#Region "IReportForm"

    Public Sub SetParam(Optional ByVal fileName As String = "")
        DisplayOptions = New ParamColumnarRegister()
        ' DirectCast throws if ReturnParameter gives back anything other than a
        ' ParamColumnarRegister.
        DisplayOptions = DirectCast(ReturnParameter(New ParamColumnarRegister() With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today}), ParamColumnarRegister)
    End Sub

    Public Sub SetParam(ByVal Options As Object)
        ' CType throws for any other type; passing Nothing leaves DisplayOptions as Nothing.
        DisplayOptions = CType(Options, ParamColumnarRegister)
        MyBase.Options = Options
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
        ' Grids are sized for printing before the base class fits the form.
        ResizeGridForPrinting(Me, Nothing)
        MyBase.ResizeToFit()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Settings are reloaded first, so the refresh below runs with the current options.
        SetParam()
        RefreshReport(Me)
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Columnar F.I.F.O. Register"
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' DisplayOptions must already be set by SetParam, or this throws.
        Return Me.DisplayOptions.DateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Me.DisplayOptions.GridMergeOrder.ToArray()
    End Function

    Public Function GetGrids() As GridControl() Implements IReportForm.GetGrids
        ' The totals grid is always first in the array, then the main grid.
        Return New GridControl() {grdGT, grd}
    End Function

#End Region

#Region "IWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
#End Region

#Region "Row and column lookups, drill-down settings"
    ''' <summary>What a grid row holds: its nature ("N": a heading/name row, else a data row).</summary>
    Private Structure RowLookup
        Public nature As String
    End Structure

    ''' <summary>What a register column holds: the type of its values (e.g. "A" amount, "Q" quantity).</summary>
    Private Structure ColLookup
        Public ValueType As String
    End Structure

    ''' <summary>The grid rows' natures, by row index.</summary>
    Private rowLkup As New List(Of RowLookup)
    ''' <summary>The register columns, by the voucher detail they show.</summary>
    Private colLkup As New Dictionary(Of String, ColLookup)
    ''' <summary>The register's values by row and data column (ledger name at (0, 1); ids from column 2).</summary>
    Private aData(,) As Object

    ''' <summary>What F9 on a cell does: 2 drills down to the voucher of the amount; else nothing.</summary>
    Public Property IsDrillDownOnF9 As Integer = 2
    ''' <summary>What a double click does: 2 opens the voucher, 1 the ledger list, else nothing.</summary>
    Public Property IsDrillDownOnDblClick As Integer = 2

    Private WithEvents mnuEditVoucher As New ToolStripMenuItem("Alter Voucher")
    Private WithEvents mnuViewVoucher As New ToolStripMenuItem("Display Voucher")
    Private WithEvents mnuShowLedgerList As New ToolStripMenuItem("Ledger List")

    ''' <summary>Whether the report must be built (it has options to build it with).</summary>
    Private Function Needtoload() As Boolean
        Return DisplayOptions IsNot Nothing
    End Function

    ''' <summary>Whether grid column col shows voucher ids (the data columns after the fixed ones).</summary>
    Private Function IsIDColumn(ByVal col As Integer) As Boolean
        Return col > ECOL.VType
    End Function

    ''' <summary>Whether the user may alter vouchers from this report (the company's window security).</summary>
    Private Function IsEditAllowed() As Boolean
        Return App.UserActivityDetails.CheckActValue(GetWindowID()) = -1
    End Function

    ''' <summary>Makes this report's options the source of what the menus open.</summary>
    Private Sub SetDisplayOptionSource()
        Options = DisplayOptions
    End Sub

    ''' <summary>Runs the drill-down a menu item stands for on the current cell.</summary>
    Private Sub MainMenuEventHandler(ByVal sender As Object, ByVal e As EventArgs)
        If sender Is mnuEditVoucher OrElse sender Is mnuViewVoucher OrElse sender Is mnuShowLedgerList Then
            DrillDown(grd.CurrentCell.RowIndex, grd.CurrentCell.ColIndex)
        End If
    End Sub

    ''' <summary>The options the report was given (Options) when they are of the default's type, else the default.</summary>
    Private Function ReturnParameter(ByVal defaultOptions As Object) As Object
        If Options IsNot Nothing AndAlso defaultOptions.GetType().IsInstanceOfType(Options) Then Return Options
        Return defaultOptions
    End Function

    ''' <summary>Heading rows ("N") are bold; amount cells are right aligned.</summary>
    Private Sub SetFont(ByVal style As GridStyleInfo, ByVal nature As String, ByVal valueType As String)
        style.Font.Bold = (nature = "N")
        If valueType = "A" OrElse valueType = "Q" Then style.HorizontalAlignment = GridHorizontalAlignment.Right
    End Sub

    ''' <summary>Whether a cell keeps its own looks (data rows of amount or quantity columns).</summary>
    Private Function SetIndividual(ByVal nature As String, ByVal valueType As String) As Boolean
        Return nature <> "N" AndAlso (valueType = "A" OrElse valueType = "Q")
    End Function
#End Region

End Class
