Imports DRADEREL

''' <summary>
''' The bill-wise details of a voucher line (IBillWise): each bill the line's amount goes to, by
''' type of reference (New Ref, Agst Ref, Advance, On Account), name and amount. Accept makes them
''' the line's bill allocations (Parameters.AA), dated as the voucher.
''' </summary>
Public Class frmBillWiseDetails : Inherits XtraBaseDialog : Implements IBillWise

    ''' <summary>The bills' columns: type of reference, name and amount.</summary>
    Private Enum eCol
        TypeOfRef = 1
        Name = 2
        Amount = 3
    End Enum

    ''' <summary>The types of reference as typed, in the order of eBillType.</summary>
    Private Shared ReadOnly RefTypes As String() = {"Advance", "Agst Ref", "New Ref", "On Account"}

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property Parameters() As ParamBillwiseDetails Implements IBillWise.Parameters

    ''' <summary>
    ''' Shows the line's ledger and amount and its bills, one row each; a line with none starts
    ''' with a new reference named as the voucher for the whole amount.
    ''' </summary>
    Public Sub SetData() Implements IBillWise.SetData
        Text = "Bill-wise Details"
        grd.ColCount = eCol.Amount
        grd.SetHeaderName(eCol.TypeOfRef, "Type of Ref")
        grd.SetHeaderName(eCol.Name, "Name")
        grd.SetHeaderName(eCol.Amount, "Amount")
        grd.SetColumnWidth(eCol.Name, 200)
        lbl_AccountName.Text = Parameters.AA.LedgerName
        lbl_Amount.Text = Parameters.dAmountToAllocate.ToString("N2")
        Dim bills As List(Of IBillAllocation) = CType(Parameters.AA.List_BillAllocations, IEnumerable).Cast(Of IBillAllocation)().ToList()
        If bills.Count = 0 Then bills.Add(New BillAllocation With {.BillType = eBillType.NewRef, .Name = If(Parameters.Voucher Is Nothing, String.Empty, Parameters.Voucher.VoucherNumber), .Amount = Parameters.dAmountToAllocate})
        grd.RowCount = bills.Count + 1
        For r As Integer = 1 To bills.Count
            grd.SetText(r, eCol.TypeOfRef, RefTypes(bills(r - 1).BillType))
            grd.SetText(r, eCol.Name, bills(r - 1).Name)
            grd.SetText(r, eCol.Amount, bills(r - 1).Amount.ToString("0.##"))
        Next
    End Sub

    Private Sub frmBillWiseDetails_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetData()
    End Sub

    ''' <summary>A type of reference must be one of RefTypes (a new row follows the last); an amount a number.</summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        Select Case colIndex
            Case eCol.TypeOfRef
                Cancel = value <> String.Empty AndAlso Array.IndexOf(RefTypes, value) < 0
                If Cancel Then grd.Notify(Text, "Type of Ref: " & String.Join(", ", RefTypes), rowIndex, colIndex)
                If Not Cancel AndAlso value <> String.Empty AndAlso rowIndex = grd.RowCount Then grd.RowCount += 1
            Case eCol.Amount
                Cancel = value <> String.Empty AndAlso Not IsNumeric(value)
        End Select
    End Sub

    ''' <summary>The rows with a type of reference and an amount become the line's bill allocations.</summary>
    Private Sub frmBillWiseDetails_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        If Not grd.SaveGrid() Then
            e.Cancel = True
            Exit Sub
        End If
        Dim bills As BillAllocations = CType(Parameters.AA.List_BillAllocations, BillAllocations)
        bills.Clear()
        For r As Integer = 1 To grd.RowCount
            Dim kind As Integer = Array.IndexOf(RefTypes, grd(r, eCol.TypeOfRef).Text)
            If kind < 0 OrElse grd.GetDecimal(r, eCol.Amount) = 0 Then Continue For
            bills.Add(New BillAllocation With {.BillType = CType(kind, eBillType), .Name = grd(r, eCol.Name).Text, .Amount = grd.GetDecimal(r, eCol.Amount), .BillDate = If(Parameters.Voucher Is Nothing, Date.Today, Parameters.Voucher.VoucherDate)})
        Next
    End Sub
End Class
