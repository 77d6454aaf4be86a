Imports DRADEREL

''' <summary>
''' The cost centre allocation of a voucher line (ICostAllocation): each cost centre (013's cost
''' centre master, CostCentre) the line's amount goes to, with its share. Accept makes them the
''' line's cost category allocation (Parameters, a ParamCostAllocation, names the line in AA).
''' </summary>
Public Class frmCostAllocation : Inherits XtraBaseDialog : Implements ICostAllocation

    ''' <summary>The allocations' columns: cost centre and amount.</summary>
    Private Enum eCol
        CostCentre = 1
        Amount = 2
    End Enum

    ''' <summary>Guess: the one cost category a line's centres are kept under.</summary>
    Private Const PrimaryCategory As String = "Primary Cost Category"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private ReadOnly Property Param() As ParamCostAllocation
        Get
            Return CType(Parameters, ParamCostAllocation)
        End Get
    End Property

    ''' <summary>The cost centres (ID, Name).</summary>
    Private Shared Function CostCentres() As DataTable
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT CostCentreID AS ID, Name FROM CostCentre ORDER BY Name")
    End Function

    ''' <summary>Shows the line's ledger and amount and its cost centres, one row each, and an empty row.</summary>
    Public Sub SetData() Implements ICostAllocation.SetData
        Text = "Cost Allocations"
        grd.ColCount = eCol.Amount
        grd.SetHeaderName(eCol.CostCentre, "Cost Centre")
        grd.SetHeaderName(eCol.Amount, "Amount")
        grd.SetColumnWidth(eCol.CostCentre, 250)
        lbl_AccountName.Text = Param.AA.LedgerName
        lbl_Amount.Text = Param.CostAllocationAmount.ToString("N2")
        Dim centres As List(Of ICostCentreAllocation) = CType(Param.AA.List_CategoryAllocations, IEnumerable).Cast(Of ICategoryAllocation)().SelectMany(Function(c) CType(c.List_CostCentreAllocations, IEnumerable).Cast(Of ICostCentreAllocation)()).ToList()
        grd.RowCount = centres.Count + 1
        For r As Integer = 1 To centres.Count
            grd.SetText(r, eCol.CostCentre, centres(r - 1).Name)
            grd.SetText(r, eCol.Amount, centres(r - 1).Amount.ToString("0.##"))
        Next
    End Sub

    Private Sub frmCostAllocation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetData()
    End Sub

    ''' <summary>A cost centre must be one of the master's (a new row follows the last); an amount a number.</summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        Select Case colIndex
            Case eCol.CostCentre
                Cancel = value <> String.Empty AndAlso CostCentres().Select("Name = '" & value.Replace("'", "''") & "'").Length = 0
                If Cancel Then grd.Notify(Text, "No cost centre of that name.", rowIndex, colIndex)
                If Not Cancel AndAlso value <> String.Empty AndAlso rowIndex = grd.RowCount Then grd.RowCount += 1
            Case eCol.Amount
                Cancel = value <> String.Empty AndAlso Not IsNumeric(value)
        End Select
    End Sub

    ''' <summary>The rows with a cost centre and an amount become the line's allocation under the primary category.</summary>
    Private Sub frmCostAllocation_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        If Not grd.SaveGrid() Then
            e.Cancel = True
            Exit Sub
        End If
        Dim category As New CategoryAllocation With {.Category = PrimaryCategory}
        For r As Integer = 1 To grd.RowCount
            If grd(r, eCol.CostCentre).Text = String.Empty OrElse grd.GetDecimal(r, eCol.Amount) = 0 Then Continue For
            category.List_CostCentreAllocations.Add(New CostCentreAllocation With {.Name = grd(r, eCol.CostCentre).Text, .Amount = grd.GetDecimal(r, eCol.Amount), .DeemedPositive = Param.AA.IsDeemedPositive})
        Next
        Dim categories As CategoryAllocations = CType(Param.AA.List_CategoryAllocations, CategoryAllocations)
        categories.Clear()
        If category.List_CostCentreAllocations.Count > 0 Then categories.Add(category)
    End Sub
End Class
