' Shows one ledger's vouchers with the depreciation worked out for each: date, amount, days, rate
' and depreciation. It follows the same path as the depreciation report. Load opens the customize
' dialog, and accepting it, SetParam or UpdateReport calls PutData, which resets the grid and runs
' MakeColumns under a busy indicator. MakeColumns reads DisplayOptions.GetData, filtered and
' sorted, into five columns. The ledger is DisplayOptions.LedgerID, which frmDepreciation's
' drill-down fills.
Imports log4net

Imports BELMEVEL.DatabaseLayer
Imports BELMEVEL.DatabaseLayer.DBGroupMaster
Imports BELMEVEL.DatabaseLayer.DBGroupDetail

Imports Reports.Data

<Serializable()> _
Partial Public Class frmVoucherDetails
    Inherits BaseReports
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Every refresh reads this, and only its LedgerID affects which rows are loaded.
    ''' </summary>
    Dim DisplayOptions As ParamVoucherDetails

    Dim dStartrow, iStartCol, rowIndex As Int32
    ''' <summary>
    ''' Column 0 is the row header. VOUCHERDATE = 1 takes headings(0), "Date", and so on up to
    ''' DEPRECIATION = 5.
    ''' </summary>
    Public Enum ECOL As Integer
        VOUCHERDATE = 1
        AMOUNT
        TOTALDAYS
        RATE
        DEPRECIATION
    End Enum

    Private Sub frmVoucherDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If DisplayOptions Is Nothing Then DisplayOptions = New ParamVoucherDetails

            ShowGrid()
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

            grd.Rows.Count = 0
            grd.Rows.Count = 1
            grd.Refresh()


            RefreshReport(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshReport(ByVal sender As Object)
        Try
            ' MakeColumns handles its own exceptions, so BusyBox.Stop runs even when the data load
            ' fails.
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

            Dim VoucherDate As Date
            Dim Amount As Decimal
            Dim TotalDays As Int32
            Dim rate As Decimal
            Dim depreciation As Decimal

            ' Keeps rows whose VoucherDate is not an empty string, ordered by VoucherDate and then
            ' Amount.
            Dim dtSorted As DataTable = ModGeneral.GetSortedDatatable(dt, 0, "VoucherDate, Amount", dt.Select(" VoucherDate<> '' "))

            dStartrow = Me.grd.Rows.Count
            ' The columns' headings.
            grd.ColCount = 5
            Dim headings As String() = {"Date", "Amount", "Days", "Rate %", "Depreciation"}
            For c As Integer = 1 To headings.Length
                grd(0, c).Text = headings(c - 1)
            Next

            For i As Integer = 0 To dtSorted.Rows.Count - 1

                grd.ColCount = 5

                Dim dr As DataRow = dtSorted.Rows(i)

                ' A placeholder before the row is read. Each value is overwritten below, or a
                ' failed conversion sends control to the Catch, which ends the loop.
                VoucherDate = #1/1/1900#
                Amount = 0
                TotalDays = 0
                rate = 0
                depreciation = 0

                grd.Rows.Insert(grd.Rows.Count)

                ' As in frmDepreciation, each row's Tag holds its LedgerID.
                grd.Rows(grd.Rows.Count - 1).Tag = dr.Item("LedgerID")

                VoucherDate = CDate(dr.Item("VoucherDate"))
                Amount = CDec(dr.Item("Amount"))
                TotalDays = CInt(dr.Item("TotalDays"))
                rate = CDec(dr.Item("Rate"))
                depreciation = CDec(dr.Item("Depreciation"))


                ' Shows the day, the abbreviated month and a two-digit year, with month names from
                ' the current culture.
                grd.Item(grd.Rows.Count - 1, ECOL.VOUCHERDATE).Text = Format(VoucherDate, "dd-MMM-yy")
                ' These four are assigned as raw numbers and keep their own text, so a rate of 15
                ' shows as 15, not 15.00.
                grd.Item(grd.Rows.Count - 1, ECOL.AMOUNT).Text = Amount
                grd.Item(grd.Rows.Count - 1, ECOL.TOTALDAYS).Text = TotalDays
                grd.Item(grd.Rows.Count - 1, ECOL.RATE).Text = rate
                grd.Item(grd.Rows.Count - 1, ECOL.DEPRECIATION).Text = depreciation

            Next

            If grd.Rows.Count = 0 Then _
                   grd.ShowNotAvailable_DefaultListMsg(False)


            dStartrow = Me.grd.Rows.Count

            grd.AutoResizeColumns(GridAutoResizeColumnsType.AllCells)

        Catch ex As Exception
        Finally

        End Try
    End Sub

#End Region

#Region "User Interaction"

#End Region

#Region "IWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "wnd_rpt_DEPRATE"
    End Function

#End Region

#Region "IReportForm"

    ''' <summary>The description (strDescription) of the master whose keyColumn is id in table.</summary>
    Private Function GetMasterDescription(ByVal table As String, ByVal keyColumn As String, ByVal id As Integer) As Object
        ' The id is bound as @p0. The table and column names are spliced into the text inside
        ' square brackets, and here only GetLedgerName's constants reach them.
        Return New DBMisc().ExecuteQueryReturnField("SELECT strDescription FROM [" & table & "] WHERE [" & keyColumn & "] = @p0", id)
    End Function

    Private Function GetLedgerName() As String
        ' If the field comes back as DBNull, CType throws InvalidCastException.
        Return CType(GetMasterDescription("tblLedger", "LedgerID", DisplayOptions.LedgerID), String)
    End Function

    Public Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Int32 = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize
        Try
            Dim rptCustomize As ReportCustomize

            rptCustomize = New ReportCustomize(Me.DisplayOptions)
            ' Only OK reloads the grid with the edited options.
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
        Return "Voucher Details"
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

#Region "Set Hidden Parameters"

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' Any other type makes CType throw. Nothing is accepted and later caught in MakeColumns as
        ' a null reference.
        DisplayOptions = CType(Options, ParamVoucherDetails)
        PutData()
    End Sub


    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        If DisplayOptions Is Nothing Then DisplayOptions = New ParamVoucherDetails
        PutData()
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        PutData()
    End Sub
#End Region

#End Region



    Private Sub frmVoucherDetails_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Lays the controls out again through the base form whenever the window is resized.
        ResizeControls()
    End Sub

    Protected Overrides Function GetXML() As String
        ' Hands the grid's own property XML to the base class.
        Return Me.grd.GetPropertiesXML()
    End Function

End Class
