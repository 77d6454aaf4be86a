' Shows the depreciation report as a grid with one row per ledger and drills into a ledger's
' vouchers. Loading the form sets the grid font and opens the customize dialog. Accepting that
' dialog, SetParam and UpdateReport all lead to PutData, which empties the grid and calls
' RefreshReport to run MakeColumns under a busy indicator. MakeColumns pulls the table from
' DisplayOptions.GetData, writes headings and rows, and stores each row's LedgerID in its Tag. A
' double-click or Enter copies that Tag into a ParamVoucherDetails for the voucher-details report.
Imports log4net

Imports BELMEVEL.DatabaseLayer
Imports BELMEVEL.DatabaseLayer.DBGroupMaster
Imports BELMEVEL.DatabaseLayer.DBGroupDetail

Imports Reports.Data

<Serializable()> _
Partial Public Class frmDepreciation
    Inherits BaseReports
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Every refresh reads this. Load and the parameterless SetParam create a default one when none
    ''' was passed in, and SetParam(Options) replaces it.
    ''' </summary>
    Dim DisplayOptions As ParamDepreciation

    Dim dStartrow, iStartCol, rowIndex As Int32
    ''' <summary>
    ''' Grid column indexes. Column 0 is the grid's row header, so data starts at 1 and each member
    ''' takes heading index value minus one: RATE = 2 takes headings(1), "Rate %".
    ''' </summary>
    Public Enum ECOL As Integer
        LEDGERNAME = 1
        RATE
        OPBAL        'Opening Balance
        ADDITION     'Addition
        SUBTRACTION  'Substraction 
        CLOSINGBAL
        DPOPBAL
        DPADDITION
        DPSUBTRACTION
        DPCLOSINGBAL
        NETOPBAL
        NETCLOSINGBAL
    End Enum

    Private Sub frmDepreciation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If DisplayOptions Is Nothing Then DisplayOptions = New ParamDepreciation

            ShowGrid()
            ' Until the customize dialog is accepted the grid stays empty, and cancelling leaves
            ' it that way.
            Customize()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Customize()
        Try

            ShowCustomize(BELMEVEL.eTabIndex.ttiNoTabSelected)


        Catch ex As Exception
        End Try
    End Sub

#Region "Populate Grid"

    Private Sub ShowGrid()
        Try
            grd.Font = AppearanceFont

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PutData()
        Try

            ' Leaves only the header row (emptied first: the grid counts its rows after the header), so each refresh rebuilds the list instead of
            ' appending to it.
            grd.Rows.Count = 0
            grd.Rows.Count = 1
            grd.Refresh()


            RefreshReport(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshReport(ByVal sender As Object)
        Try
            ' MakeColumns catches its own exceptions, so BusyBox.Stop is still reached when
            ' loading fails. An exception in BusyBox.Start itself skips both calls.
            BusyBox.Start("Refreshing...", BusyBoxDX.BusyBoxSize.Large)

            System.Threading.Thread.Sleep(1)

            MakeColumns()

            BusyBox.Stop()

            System.Threading.Thread.Sleep(1)

            System.Threading.Thread.Sleep(1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MakeColumns()
        Try
            Dim dt As DataTable = DisplayOptions.GetData

            Dim desc As String
            Dim rate As Decimal
            Dim depopbal As Decimal
            Dim depadd As Decimal
            Dim descum As Decimal
            Dim declbal As Decimal

            ' Drops rows whose LedgerID is -1, then orders the rest by LedgerID and then
            ' LedgerName.
            Dim dtSorted As DataTable = ModGeneral.GetSortedDatatable(dt, 0, "LedgerID, LedgerName", dt.Select(" LedgerID<> -1 "))

            dStartrow = Me.grd.Rows.Count
            ' The columns' headings: the asset's figures, its depreciation's, and the net (written-down) values.
            grd.ColCount = 12
            Dim headings As String() = {"Particulars", "Rate %", "Opening Balance", "Additions", "Deductions", "Closing Balance",
                "Depreciation on Opening", "Depreciation on Additions", "Depreciation on Deductions", "Depreciation", "Net Opening", "Net Closing"}
            For c As Integer = 1 To headings.Length
                grd(0, c).Text = headings(c - 1)
            Next

            ' A DBNull in any amount makes CDec throw. The Catch below then ends the loop and
            ' keeps the rows already added.
            For i As Integer = 0 To dtSorted.Rows.Count - 1

                grd.ColCount = 12

                Dim dr As DataRow = dtSorted.Rows(i)

                desc = ""
                rate = 0
                depopbal = 0
                depadd = 0
                descum = 0
                declbal = 0


                grd.Rows.Insert(grd.Rows.Count)

                ' The Tag carries the LedgerID that DrillDown hands to the voucher-details report.
                grd.Rows(grd.Rows.Count - 1).Tag = dr.Item("LedgerID")

                desc = dr.Item("LedgerName")
                rate = CDec(dr.Item("Rate"))

                ' These lowercase names still match DpOpbalAmount and the rest, because DataRow
                ' lookups by name ignore case.
                depopbal = CDec(dr.Item("dpOpbalAmount"))
                depadd = CDec(dr.Item("DpAddition"))
                descum = CDec(dr.Item("dpsubtractions"))
                declbal = CDec(dr.Item("dpClbalAmount"))

                grd(grd.Rows.Count - 1, ECOL.LEDGERNAME).Text = desc
                grd.Item(grd.Rows.Count - 1, ECOL.RATE).Text = Format(rate, "0.00")

                ' The first four amount columns show the asset's figures, the DP columns its depreciation's.
                grd.Item(grd.Rows.Count - 1, ECOL.OPBAL).Text = Format(CDec(dr.Item("OpbalAmount")), "0.00")
                grd.Item(grd.Rows.Count - 1, ECOL.ADDITION).Text = Format(CDec(dr.Item("Addition")), "0.00")
                ' Subtractions is shown with its sign flipped: a stored -250 appears as 250.00,
                ' and a stored 250 as -250.00.
                grd.Item(grd.Rows.Count - 1, ECOL.SUBTRACTION).Text = Format(CDec(dr.Item("Subtractions")) * -1, "0.00")
                grd.Item(grd.Rows.Count - 1, ECOL.CLOSINGBAL).Text = Format(CDec(dr.Item("ClbalAmount")), "0.00")


                ' The four depreciation figures are assigned as Decimals, not through Format, so
                ' they show the value's own text, such as 12.5 rather than 12.50.
                grd.Item(grd.Rows.Count - 1, ECOL.DPCLOSINGBAL).Text = declbal
                grd.Item(grd.Rows.Count - 1, ECOL.DPOPBAL).Text = depopbal
                grd.Item(grd.Rows.Count - 1, ECOL.DPADDITION).Text = depadd
                grd.Item(grd.Rows.Count - 1, ECOL.DPSUBTRACTION).Text = descum


                ' The net (written-down) values: the asset's opening, and its closing less its depreciation.
                grd.Item(grd.Rows.Count - 1, ECOL.NETOPBAL).Text = Format(CDec(dr.Item("NetOpbalAmount")), "0.00")
                grd.Item(grd.Rows.Count - 1, ECOL.NETCLOSINGBAL).Text = Format(CDec(dr.Item("NetClbalAmount")), "0.00")

            Next

            If grd.Rows.Count = 0 Then _
                   grd.ShowNotAvailable_DefaultListMsg(False)


            dStartrow = Me.grd.Rows.Count

            ' Column widths follow the text just written, headings included.
            grd.AutoResizeColumns(GridAutoResizeColumnsType.AllCells)

        Catch ex As Exception
        Finally

        End Try
    End Sub

#End Region

#Region "User Interaction"
    ''' <summary>
    ''' Opens the voucher details (frmVoucherDetails: the depreciation on each of its vouchers) of
    ''' the row's ledger, kept in the row's Tag. Both handlers here always pass colIndex 0.
    ''' </summary>
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        Dim prm As ParamVoucherDetails

        prm = New ParamVoucherDetails

        ' MyBase.DrillDown receives only LedgerID here; Type and WindowID keep their defaults.
        prm.LedgerID = grd.Rows(rowIndex).Tag
        MyBase.DrillDown(prm)
    End Sub

#End Region

#Region "IWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "wnd_rpt_DEP"
    End Function

#End Region

#Region "IReportForm"

    ''' <summary>
    ''' Edits DisplayOptions in place through the ReportCustomize dialog, and only OK rebuilds the
    ''' grid.
    ''' </summary>
    Public Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        Try
            Dim rptCustomize As ReportCustomize

            rptCustomize = New ReportCustomize(Me.DisplayOptions)
            If rptCustomize.ShowDialog(Me) = DialogResult.OK Then PutData()
        Catch ex As Exception
        End Try
    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Dim igrd(0) As Syncfusion.Windows.Forms.Grid.GridControl
        igrd(0) = grd
        Return igrd
    End Function

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Depreciation Report"
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

#Region "Set Hidden Parameters"

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' Any object that is not a ParamDepreciation makes CType throw InvalidCastException, which
        ' nothing here catches. Nothing is accepted and then fails inside MakeColumns, where it is
        ' caught.
        DisplayOptions = CType(Options, ParamDepreciation)
        PutData()
    End Sub


    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        If DisplayOptions Is Nothing Then DisplayOptions = New ParamDepreciation
        PutData()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        PutData()
    End Sub
#End Region

#End Region


    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        Try
            grd.SuspendLayout()
            DrillDown(e.RowIndex, 0)
        Catch ex As Exception

        Finally
            grd.ResumeLayout()
        End Try
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        Dim cr As GridExtensions.MyGridControl
        cr = CType(sender, GridExtensions.MyGridControl)

        If e.KeyCode = Keys.Enter Then
            ' Enter behaves like a double-click on the current cell's row by reusing the same
            ' handler.
            grd_CellDoubleClick(cr, New Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs(cr.CurrentCell.RowIndex, 0))
        End If
    End Sub


    Private Sub grd_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)

    End Sub

    Private Sub frmDepreciation_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ResizeControls()
    End Sub


    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
        ' Keeps grd scrolled horizontally in step with grdGT.
        grd.LeftColIndex = grdGT.LeftColIndex
    End Sub

    Protected Overrides Function GetXML() As String
        ' Hands the grid's own property XML to the base class.
        Return Me.grd.GetPropertiesXML()
    End Function
End Class
