' Builds an annexure report that lists ledgers in a Syncfusion grid, one row per ledger. Each row
' holds the dealer TIN, alias, address and a serial number, with blank cells for challan, payment
' date, tax paid, bank and form number. Callers go through IReportForm.SetParam, which runs
' GridLoadAnnexure, then PutBorders, refreshes the grid and previews it. GridLoadAnnexure queries
' the ledgers into the shared rsLedger table and sizes the grid, then hands off to FillGrid and
' GetGrandTotalSUm, which share the lRow counter and the grid contents. ParamAnnexure1 carries the
' report's options, and the form copies only the period into it.
#Region "Imported Namespace"
Imports System.ComponentModel
Imports Syncfusion.Grouping
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports BELMEVEL.DataLayer
#End Region

<Serializable()> _
Partial Public Class frmAnnexure1
    Implements IReportForm, IWindowID

#Region "Class Variable"
    Private DisplayOptions As ParamAnnexure1
    ''' <summary>
    ''' Grid column indices. srno starts at 4, so ChallanNo is 5, DateofPayment 6, AmountOfTaxPaid
    ''' 7, NameAndAddressOfBank 8 and FormNo 9. These match the literal columns FillGrid writes,
    ''' while columns 1 to 3 hold TIN, alias and address outside this enum.
    ''' </summary>
    Private Enum ECOL
        srno = 4                        ' SR No
        ChallanNo
        DateofPayment
        AmountOfTaxPaid
        NameAndAddressOfBank
        FormNo
    End Enum


    ''' <summary>
    ''' Last grid row written. GridLoadAnnexure resets it to 0 and FillGrid advances it through its
    ''' ByRef parameter, so after a fill it equals the number of ledgers.
    ''' </summary>
    Dim lRow As Integer
    Dim lTypeOfReturn As Integer
    ''' <summary>
    ''' First column of the range PutBorders sets on each row, which is 4, the serial-number column.
    ''' </summary>
    Const lStartCol As Integer = ECOL.srno
    Const lBillType As Integer = 1
    ''' <summary>The include_recon set-up value: whether reconciled entries are left out.</summary>
    Private varExcludeReconciledEntries As Object
    ''' <summary>The ledgers FillGrid writes (a DataTable of the query's rows).</summary>
    Private rsLedger As Object
    ''' <summary>The per-ledger totals of the grid, reset before a fill.</summary>
    Private dltotBox() As Decimal
    ''' <summary>
    ''' Like dltotBox, FillGrid resets this to a single zero element before each fill.
    ''' </summary>
    Private mgltotBox() As Decimal
    ''' <summary>
    ''' Backing field for mdlProgress; read it through that property, because it may hold a disposed
    ''' form.
    ''' </summary>
    Private mProgress As Form

    ''' <summary>The small window with a progress bar that FillGrid shows while it writes the ledgers.</summary>
    Private ReadOnly Property mdlProgress() As Form
        Get
            ' A form shown with Show is disposed when closed, so after FillGrid closes the window
            ' the next call builds a fresh one instead of reusing the disposed instance.
            If mProgress Is Nothing OrElse mProgress.IsDisposed Then
                mProgress = New Form With {.Text = Me.Text, .Size = New Size(300, 60), .StartPosition = FormStartPosition.CenterScreen, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False}
                mProgress.Controls.Add(New ProgressBar With {.Dock = DockStyle.Fill})
            End If
            Return mProgress
        End Get
    End Property

    ''' <summary>The progress window's bar (percent done).</summary>
    Private ReadOnly Property mrsProgress() As ProgressBar
        Get
            ' The bar is the only control added to the window, so index 0 finds it.
            Return CType(mdlProgress.Controls(0), ProgressBar)
        End Get
    End Property

    ''' <summary>Adds up the amount of tax paid over the grid's rows and puts the grand total.</summary>
    Private Sub GetGrandTotalSUm()
        Dim cAmountOfTaxPaid As Decimal
        ' Rows run from 1 because FillGrid writes from row 1. Val of an empty cell is 0, and
        ' FillGrid leaves column 7 blank, so the sum stays 0 until that column holds amounts.
        For iRow As Integer = 1 To grd.RowCount
            cAmountOfTaxPaid += Val(grd.TextMatrix(iRow, ECOL.AmountOfTaxPaid))
        Next
        PutGrandTotal(cAmountOfTaxPaid)
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        DisplayOptions = New ParamAnnexure1
    End Sub

#Region "Form Level Event Handlers"

    ''' <summary>
    ''' Copies the global period into the options object when the form loads.
    ''' </summary>
    Private Sub frmAnnexure1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DisplayOptions.Period = ReportsCore.Globals.Period
    End Sub

    Private Sub grd_CurrentCellStartEditing(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim currentRow As Integer
        ' With 5 ledgers RowCount is 5, so editing is refused on row 5 and any row after it.
        currentRow = (grd.CurrentCell.RowIndex)
        'not allowing to edit the columns for bottom total
        If currentRow >= grd.RowCount Then
            e.Cancel = True
        End If
    End Sub


#End Region

#Region "Private Functions"
    Private Sub GridLoadAnnexure()
        Dim lPeriod As Int32

        Dim cWhere As String

        ' Any run-time error in the load jumps to err_Renamed and is cleared there, so SetParam's
        ' Try block never sees it and the grid stays as far as it got.
        On Error GoTo err_Renamed

        lPeriod = ReportsCore.Globals.Period
        varExcludeReconciledEntries = wclMain.GiveValue(BELMEVELConnection.belmevelDBconn, "include_recon")

        ' *** Retrieve only those debtors which have isgroup=0
        cWhere = " Parentid in (12,27) and isgroup = 0"

        Dim sqlCmd As TPPDB.DAL.SqlCommand
        Dim sqlDa As TPPDB.DAL.SqlDataAdapter
        Dim ds As New DataSet
        ' The first SELECT takes non-group ledgers under parent 12 or 27 that have a ledgerTaxRate
        ' row for period 3107, and UNION adds ledger 189 while dropping duplicate rows. Each row
        ' carries alias, name, ledger id, tin, address and three balances (OB, DB, CB) from
        ' get_balance_ledger_period with modes 1, 2 and 3 at the current date, converted by
        ' to_acc_curr. Ordering by parentid then ledid fixes the grid order.
        sqlCmd = New TPPDB.DAL.SqlCommand("select parentid,dbo.cp_getalias(companyid,ledid) as alias,name,ledid,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),1),companyid) as OB,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),2),companyid) as DB,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),3),companyid) as CB,dbo.get_tin_Srcid(companyid,ledid,22) as tin,dbo.get_address_delete(companyid,ledid)as address  " & _
        "from (SELECT  Ledger.LedID,Ledger.Parentid, Ledger.ledCode, Ledger.CompanyID, " & _
        "                      Ledger.Name " & _
        "FROM         Ledger LEFT OUTER JOIN " & _
        "                      {oj ledgerTaxRate LEFT OUTER JOIN " & _
        "                      TaxRate ON ledgerTaxRate.TaxRateID = TaxRate.TaxRateID LEFT OUTER JOIN " & _
        "                      TaxGroup ON TaxRate.TaxGroup = TaxGroup.GroupID} ON Ledger.LedID = ledgerTaxRate.LedID " & _
        "WHERE     (ledgerTaxRate.PeriodID =  3107 )) BELMEVELCashPurchases.dbo.ledger where " & cWhere & " union " & _
        "select parentid,dbo.cp_getalias(companyid,ledid) as alias,name,ledid,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),1),companyid) as OB,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),2),companyid) as DB,dbo.to_acc_curr(BELMEVELCashPurchases.dbo.get_balance_ledger_period(ledid ,getdate(),3),companyid) as CB,dbo.get_tin_Srcid(companyid,ledid,22) as tin,dbo.get_address_delete(companyid,ledid)as address  " & _
        "from (SELECT  Ledger.LedID,Ledger.Parentid, Ledger.ledCode, Ledger.CompanyID, " & _
        "Ledger.Name " & _
        "FROM Ledger where ledger.ledid = 189)  BELMEVELCashPurchases.dbo.ledger order by parentid,ledid", BELMEVELConnection.belmevelDBconn)

        sqlDa = New TPPDB.DAL.SqlDataAdapter(sqlCmd)
        sqlDa.Fill(ds, "Ledger")
        rsLedger = ds.Tables("Ledger")

        ' With no ledgers the grid is emptied and the method returns before FillGrid, so the grand
        ' total is not recomputed.
        If rsLedger.Rows.Count = 0 Then
            'If no record found.
            grd.RowCount = -1
            rsLedger = Nothing
            Exit Sub
        End If

        ' Reset before FillGrid so grid rows and serial numbers start at 1.
        lRow = 0

        ' Sizes the grid to one row per ledger before FillGrid writes rows 1 to Rows.Count.
        grd.RowCount = rsLedger.Rows.Count

        FillGrid(lRow)

        GetGrandTotalSUm()

        Exit Sub

err_Renamed:
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Selects the range from the current row in the serial-number column down to the view layout's
    ''' last row and column.
    ''' </summary>
    Private Sub SetAlignment()
        grd.Col = ECOL.srno
        grd.ViewLayout.SetRange(grd.Row, grd.Col, grd.ViewLayout.LastRow, grd.ViewLayout.LastCol)
    End Sub

    ''' <summary>
    ''' Moves both grd and grdGT to row 2, column 1, then sets columns 4 to 9 on each row from 2 to
    ''' RowCount; row 1 and columns 1 to 3 are left out.
    ''' </summary>
    Private Sub PutBorders()
        Dim iRow As Integer

        grd.Row = 2
        grd.Col = 1
        grdGT.Row = 2
        grdGT.Col = 1
        For iRow = 2 To grd.RowCount
            grd.ViewLayout.SetRange(iRow, lStartCol, iRow, ECOL.FormNo)
        Next

    End Sub

    ''' <summary>
    ''' Writes each ledger of rsLedger into the next grid row while a progress window counts up.
    ''' lRow is ByRef and GridLoadAnnexure passes the field, so the field ends at the last row
    ''' written. Each row gets TIN, alias, address in bold, a serial number equal to its row, and
    ''' empty strings in columns 5 to 9.
    ''' </summary>
    Private Sub FillGrid(ByRef lRow As Integer)

        Dim rec As Object

        Dim cTotalLedgers As Integer
        Dim cCounter As Integer
        Dim rowCount As Integer
        ' ReDim without Preserve leaves one zeroed element in each totals array, clearing totals
        ' from an earlier fill.
        ReDim dltotBox(0)
        ReDim mgltotBox(0)
        mrsProgress.Value = 0
        mdlProgress.Show()

        cTotalLedgers = rsLedger.Rows.Count
        For rowCount = 0 To rsLedger.Rows.Count - 1
            rec = rsLedger.Rows(rowCount)

            cCounter += 1
            ' Percent done, rounded to an integer: with 3 ledgers the bar reads 33, 67, then 100.
            mrsProgress.Value = (cCounter * 100) / cTotalLedgers
            ' Lets the progress bar repaint inside the loop; other queued UI events can also run
            ' at this point.
            System.Windows.Forms.Application.DoEvents()
            lRow = lRow + 1
            grd.StackedHeaders.Add(True)
            'TIN
            grd.Col = 1
            grd.Row = lRow
            grd.Text = rec.Item("tin")

            'DEALER NAME
            grd.Col = 2
            grd.Text = rec.Item("alias")

            'ADDRESS
            grd.Col = 3
            grd.Font = New Font(grd.Font, FontStyle.Bold)
            grd.Text = rec.Item("address")

            'SR NO
            grd.Col = 4
            ' The serial number equals the grid row, so the nth ledger shows n.
            grd.Text = lRow

            'CHALLAN NO
            grd.Col = 5
            grd.Text = ""

            'DATE OF PAYMENT
            grd.Col = 6
            grd.Text = ""

            'AMOUNT OF TAX PAID
            grd.Col = 7
            grd.Text = ""

            'NAME AND ADDRESS OF BANK
            grd.Col = 8
            grd.Text = ""

            'FORM1 NO
            grd.Col = 9
            grd.Text = ""


        Next rowCount
        ' Closing disposes the window, and mdlProgress builds a new one on the next fill.
        mdlProgress.Close()
        System.Windows.Forms.Application.DoEvents()
' Reached by falling through after the loop; clears any pending error state before returning.
ErrReport:
        Err.Clear()
        Exit Sub
    End Sub

    Private Sub PutGrandTotal(ByRef cAmountOfTaxPaid As Decimal)

    End Sub


#End Region

#Region "Form Declarations"
    ''' <summary>
    ''' Order matters here: the grid must be filled before PutBorders walks its rows, and refreshed
    ''' before Preview. Exceptions from PutBorders or Preview go to clsError.ShowErr, while
    ''' GridLoadAnnexure handles its own errors.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "")
        Try
            GridLoadAnnexure()
            PutBorders()
            Me.grd.Refresh()

            MyBase.Preview()
        Catch oExp As Exception
            clsError.ShowErr(oExp)
        End Try
    End Sub

    ''' <summary>
    ''' Interface entry point; it passes nothing on, so the report always comes from the query and
    ''' the global period.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        Try
            SetParam()
        Catch oExp As Exception
            clsError.ShowErr(oExp)
        End Try
    End Sub

    Public Sub _Preview()
    End Sub

    ''' <summary>
    ''' Fixed identifier for this window, the same for every instance.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "BELMEVEL.ANNEXURE1.ANNEXURE1"
    End Function

    Public Sub _ShowExportDialog()
    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing)
    End Sub

    Public Function GetDateRange() As String
    End Function

    Public Function GetGridMergeOrder() As Boolean()
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
    End Function

    Public Function GetReportTitle() As String
        Return ResString(350)
    End Function

    Public Sub ResizeToFit()
    End Sub

    Public Sub UpdateReport()
    End Sub
#End Region

End Class

#Region "Paramater Class"
''' <summary>
''' Serializable set of report options; each property reads or writes its own backing field with no
''' checks.
''' </summary>
<Serializable()> _
Public Class ParamAnnexure1
    Inherits ReportOptionsBase
    Implements IParamAnnexure1

#Region "Class Variables"
    Private mStockItemID As Integer
    Private mStockItemName As String
    Private mPeriod As Integer
    Private mShowGoodsIn As Boolean
    Private mShowGoodsOut As Boolean
    Private mShowClosingBalance As Boolean
    Private mShowVertical As Boolean
    Private mShowQty As Boolean
    Private mShowValue As Boolean
    Private mIsCompoundUnit As Boolean
    Private mShowAverageDetails As Boolean
    Private mIsHighestAndLowestBalance As Boolean

#End Region

#Region "Property Routines"

    Property StockItemID() As Integer Implements IParamAnnexure1.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property

    Property StockItemName() As String Implements IParamAnnexure1.StockItemName
        Get
            Return mStockItemName
        End Get
        Set(ByVal Value As String)
            mStockItemName = Value
        End Set
    End Property

    ''' <summary>
    ''' The only property frmAnnexure1 sets, from the global period in its Load handler.
    ''' </summary>
    Property Period() As Integer Implements IParamAnnexure1.Period
        Get
            Return mPeriod
        End Get
        Set(ByVal Value As Integer)
            mPeriod = Value
        End Set
    End Property

    Property ShowGoodsIn() As Boolean Implements IParamAnnexure1.ShowGoodsIn
        Get
            Return mShowGoodsIn
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsIn = Value
        End Set
    End Property

    Property ShowGoodsOut() As Boolean Implements IParamAnnexure1.ShowGoodsOut
        Get
            Return mShowGoodsOut
        End Get
        Set(ByVal Value As Boolean)
            mShowGoodsOut = Value
        End Set
    End Property

    Property ShowClosingBalance() As Boolean Implements IParamAnnexure1.ShowClosingBalance
        Get
            Return mShowClosingBalance
        End Get
        Set(ByVal Value As Boolean)
            mShowClosingBalance = Value
        End Set
    End Property

    Property ShowVertical() As Boolean Implements IParamAnnexure1.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Property ShowQty() As Boolean Implements IParamAnnexure1.ShowQty
        Get
            Return mShowQty
        End Get
        Set(ByVal Value As Boolean)
            mShowQty = Value
        End Set
    End Property

    Property ShowValue() As Boolean Implements IParamAnnexure1.ShowValue
        Get
            Return mShowValue
        End Get
        Set(ByVal Value As Boolean)
            mShowValue = Value
        End Set
    End Property

    Property IsCompoundUnit() As Boolean Implements IParamAnnexure1.IsCompoundUnit
        Get
            Return mIsCompoundUnit
        End Get
        Set(ByVal Value As Boolean)
            mIsCompoundUnit = Value
        End Set
    End Property

    Property ShowAverageDetails() As Boolean Implements IParamAnnexure1.ShowAverageDetails
        Get
            Return mShowAverageDetails
        End Get
        Set(ByVal Value As Boolean)
            mShowAverageDetails = Value
        End Set
    End Property

    Property IsHighestAndLowestBalance() As Boolean Implements IParamAnnexure1.IsHighestAndLowestBalance
        Get
            Return mIsHighestAndLowestBalance
        End Get
        Set(ByVal Value As Boolean)
            mIsHighestAndLowestBalance = Value
        End Set
    End Property


#End Region

#Region "Form Methods"

    Public Overrides Sub Reset()

    End Sub
#End Region

End Class
#End Region
