' Shows the trial balance: one grid row per ledger with its closing debit and credit, and grdGT
' holds the two totals. SetParam must come before UpdateReport, because UpdateReport builds
' TrialBalanceData from the stored DisplayOptions. The ECOL values serve as both column numbers
' and the column count for both grids.
Imports BELMEVEL.Reports.Collection.TrialBalance

''' <summary>
''' The trial balance window: each ledger's closing balance, debit or credit, as at the
''' options' end date (TrialBalanceData), and the totals of both sides below.
''' </summary>
Public Class frmTrialBalance
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamTrialBalance
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    ''' <summary>
    ''' The columns are numbered from 1, so CR_AMOUNT is 3. That number is also each grid's column
    ''' count.
    ''' </summary>
    Private Enum ECOL
        PARTICULARS = 1
        DR_AMOUNT
        CR_AMOUNT
    End Enum

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Trial Balance"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.FinalAccounts.TrialBalance
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        ' The defaults run from 1 January of the current year to today.
        SetParam(New ParamTrialBalance With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        ' The base class receives the options before the typed copy is taken. CType throws for any
        ' other options type.
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamTrialBalance)
    End Sub

    Public Overrides Sub UpdateReport()
        Dim data As MainRow = CType(New TrialBalanceData(DisplayOptions).GetData(), MainRow)
        grd.ColCount = ECOL.CR_AMOUNT
        ' The row count is set outright to the number of ledger rows, so rows from an earlier run
        ' do not remain. Data row i goes to grid row i+1, because row 0 holds the headings.
        grd.RowCount = data.Rows.Count
        grd.Alpha(0, ECOL.PARTICULARS) = "Particulars"
        grd.Alpha(0, ECOL.DR_AMOUNT) = "Debit"
        grd.Alpha(0, ECOL.CR_AMOUNT) = "Credit"
        grd.ColWidth(ECOL.PARTICULARS) = 200
        For i As Integer = 0 To data.Rows.Count - 1
            grd.Alpha(i + 1, ECOL.PARTICULARS) = data.Rows(i).Particulars
            ' Only the first column group of each row is read, for both the debit and the credit.
            grd.Float(i + 1, ECOL.DR_AMOUNT) = data.Rows(i).Cols(0).ClosingDr
            grd.Float(i + 1, ECOL.CR_AMOUNT) = data.Rows(i).Cols(0).ClosingCr
        Next
        grdGT.ColCount = ECOL.CR_AMOUNT
        ' grdGT writes its single total line into row 0.
        grdGT.RowCount = 1
        grdGT.Alpha(0, ECOL.PARTICULARS) = "Grand Total"
        grdGT.Float(0, ECOL.DR_AMOUNT) = data.ClosingDrTotal
        grdGT.Float(0, ECOL.CR_AMOUNT) = data.ClosingCrTotal
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Trial Balance"
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
