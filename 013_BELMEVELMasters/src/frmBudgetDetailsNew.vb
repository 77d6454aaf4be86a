' Shows one budget period's amounts in a two-row grid: row 1 holds the titles, and row 2 holds the
' Budget and Revised amounts and the Total. A caller sets BudgetName, FromDate and ToDate before
' the form loads, then calls FillDetails to put a period's values into row 2. The values are read
' back with GetDetails, which builds a new period object, or with GetDetailsOLD, which updates the
' object passed in. The budget type set by InitializeForm decides which period class GetDetails
' creates.
Imports System.ComponentModel
Imports TP.DataAccess
Imports CDActiveX
Imports CDVariantCOM
Imports UtiliyLibrary.BasForms
Imports UtiliyLibrary.APIHandler
Imports UtiliyLibrary
Imports Syncfusion.Grouping


Partial Public Class frmBudgetDetailsNew
    Inherits BaseDialog2

#Region ":: Local Declarations "
    Public Enum ECOL
        ''' <summary>
        ''' Hidden has no explicit value, so it takes 0, and A..D map to grid columns 1 to 4.
        ''' </summary>
        Hidden
        A = 1
        B = 2
        C = 3
        D = 4
    End Enum
    ''' <summary>
    ''' Used as the grid's RowCount. The amount row is written as the literal 2 elsewhere, so
    ''' changing this value alone does not move it.
    ''' </summary>
    Private Const iStartRow As Integer = 2
#End Region

#Region ":: Public Declarations "

    Public BudgetName As String
    Public Enum eBudgetType
        ''' <summary>
        ''' Ledger and CostCentre follow on as 4 and 5.
        ''' </summary>
        AccountGroup = 3
        Ledger
        CostCentre
    End Enum
    Public FromDate As Date
    Public ToDate As Date
    Public BudgetType As eBudgetType
    Public IsInDefaultMode As Boolean
#End Region

    Private HasName As Boolean, HasBudgetCostCentre As Boolean

    Public Sub New()
        InitializeComponent()
        ' Starts as a Ledger layout, and FillDetails can switch it.
        InitializeForm(eBudgetType.Ledger)
    End Sub

    ''' <summary>
    ''' Sets the grid up for a budget of the type: a title row (what is budgeted, the period
    ''' amounts, the total) over one row of amounts.
    ''' </summary>
    Private Sub InitializeForm(ByVal BudgetType As eBudgetType)
        Me.BudgetType = BudgetType
        grdBPD.ColCount = ECOL.D
        grdBPD.RowCount = iStartRow
        ' ToString gives the member name, so the title cell reads "Ledger", "CostCentre" or
        ' "AccountGroup".
        grdBPD(1, ECOL.A).Text = BudgetType.ToString()
        grdBPD(1, ECOL.B).Text = "Budget"
        grdBPD(1, ECOL.C).Text = "Revised"
        grdBPD(1, ECOL.D).Text = "Total"
    End Sub

    Private Sub frmBudgetDetailsNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If BudgetName <> "" Then lblTitle.Text = BudgetName
        ' Only FromDate is checked. An unset ToDate still prints its minimum value.
        If FromDate <> Date.MinValue Then lblDateRange.Text = FromDate.ToShortDateString() & " - " & ToDate.ToShortDateString()
    End Sub
    Public Sub FillDetails(ByRef BP As BudgetPeriod, ByVal BudgetType As BELMEVEL.Masters.frmBudgetDetailsNew.eBudgetType)
        ' A layout is rebuilt only when the period class, a Budget_ID of 0 and the requested type
        ' all agree. Otherwise the grid and Me.BudgetType keep their earlier values, Ledger after
        ' construction, and GetDetails later builds that class.
        If BP.GetType Is GetType(CostCentreBudgetPeriod) And BP.Budget_ID = 0 And BudgetType = frmBudgetDetailsNew.eBudgetType.CostCentre Then
            InitializeForm(eBudgetType.CostCentre)
        ElseIf BP.GetType Is GetType(LedgerBudgetPeriod) And BP.Budget_ID = 0 And BudgetType = frmBudgetDetailsNew.eBudgetType.Ledger Then
            InitializeForm(eBudgetType.Ledger)
        ElseIf BP.GetType Is GetType(GroupBudgetPeriod) And BP.Budget_ID = 0 And BudgetType = frmBudgetDetailsNew.eBudgetType.AccountGroup Then
            InitializeForm(eBudgetType.AccountGroup)
        End If

        For iCnt As Integer = 0 To BP.Values.TotalBudget.Length - 1
            ' Index 0 goes to column B (2) and index 1 to column C (3), both in row 2.
            grdBPD.SetUnBoundCellValue(2, CInt(ECOL.B) + iCnt, BP.Values.TotalBudget.Value(iCnt))
        Next iCnt
        ' Written after the loop, so column D ends with Total even if the loop reached that
        ' column.
        grdBPD.SetUnBoundCellValue(2, CInt(ECOL.D), BP.Values.Total)
        ' Clears the dirty state after this programmatic fill, so the loaded values do not count
        ' as user edits.
        Me.ClearDirty()
    End Sub

    Private Sub frmBudgetDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

#Region "Grid's Events"
    Private Sub grdBPD_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)
    End Sub

    Private Sub grdBPD_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grdBPD.ValidateCell
    End Sub

    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal value As String) As Boolean
    End Function

    Private Function CheckDuplicateData() As Boolean
    End Function

    Private Function CheckDuplicateName() As Boolean
    End Function

    Private Sub grdBPD_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdBPD.CurrentCellKeyDown
    End Sub
#End Region

#Region "Get Details"

    ''' <summary>
    ''' The grid cell at colIndex, rowIndex as a number (0 when empty).
    ''' </summary>
    Private Function CDecimal(ByVal colIndex As Integer, ByVal rowIndex As Integer) As Decimal
        ' The column comes first in this method's arguments but second in GetDecimal's, so the
        ' order is swapped here.
        Return grdBPD.GetDecimal(rowIndex, colIndex)
    End Function

    Public Function GetDetails() As BudgetPeriod
        Dim BudgetResult As BudgetPeriod, iCnt As Integer
        Select Case BudgetType
            ' BudgetType must be one of these three members. No other case assigns BudgetResult,
            ' which the loop below then reads.
            Case eBudgetType.CostCentre : BudgetResult = New CostCentreBudgetPeriod(-1)
            Case eBudgetType.Ledger : BudgetResult = New LedgerBudgetPeriod(-1)
            Case eBudgetType.AccountGroup : BudgetResult = New GroupBudgetPeriod(-1)
        End Select
        For iCnt = 0 To BudgetResult.Values.TotalBudget.Length - 1
            ' Mirrors FillDetails: element iCnt is read from column B+iCnt of row 2.
            BudgetResult.Values.TotalBudget.Value(iCnt) = CDecimal(CInt(ECOL.B) + iCnt, 2)
        Next iCnt
        ' Total is read from column D as shown, not summed from the other amounts.
        BudgetResult.Values.Total = CDecimal(ECOL.D, 2)
        Return BudgetResult
    End Function
    Public Function GetDetailsOLD(ByRef BP As BudgetPeriod) As BudgetPeriod
        ' Fills the caller's own object in place and returns that same object, so no new period is
        ' made.
        For iCnt As Integer = 0 To BP.Values.TotalBudget.Length - 1
            BP.Values.TotalBudget.Value(iCnt) = CDecimal(CInt(ECOL.B) + iCnt, 2)
        Next iCnt
        BP.Values.Total = CDecimal(ECOL.D, 2)
        Return BP
    End Function
#End Region

    Public Function ValidGRD() As Boolean
    End Function

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        ' Clears the dirty state once the save finishes, so the form does not count the saved
        ' values as pending changes.
        Me.Cleardirty()
    End Sub
End Class
