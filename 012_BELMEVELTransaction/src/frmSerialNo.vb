Imports DRADEREL

''' <summary>
''' The serial numbers of a voucher's item line (ISerialNumber, ChildWindowFactory.GetSerialNumberWindow): 013's serial
''' number window over the line (Parameters.IA), one row per unit of its quantity, filled with the numbers its batch
''' allocations hold. OK keeps the numbers entered in the line's first batch allocation (made when the line has none),
''' which the voucher saves (BatchSerialNumbers).
''' </summary>
Public Class frmSerialNo : Inherits Global.BELMEVEL.Masters.frmSerialNo : Implements ISerialNumber

    Public Parameters As ParamSerialNo

    Private Sub frmSerialNo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        SetData()
    End Sub

    Public Sub SetData() Implements ISerialNumber.SetData
        Qty = CInt(Math.Abs(Parameters.IA.Quantity))
        ItemName = Parameters.IA.StockItemName
        Text = "Serial Numbers: " & ItemName
        Dim names As String() = SerialNames(Parameters.IA)
        grd.RowCount = Math.Max(Math.Max(Qty, 1), names.Length)
        For i As Integer = 0 To names.Length - 1
            grd(i + 1, 2).Text = names(i)
        Next
    End Sub

    ''' <summary>The serial numbers an item line's batch allocations hold.</summary>
    Friend Shared Function SerialNames(ByVal IA As InventoryAllocation) As String()
        Return IA.List_BatchAllocations.Cast(Of BatchAllocation)().SelectMany(Function(b) b.List_SerialNo.Cast(Of BELMEVEL.ISerialNumber)()).Select(Function(s) s.Name).ToArray()
    End Function

    ''' <summary>
    ''' The line of an item kept by serial number (013's item screen) with fewer serial numbers than its quantity
    ''' (SerialNoListView) opens the window over it; the line keeps its numbers. False when the window was left.
    ''' </summary>
    Friend Shared Function Display(ByVal IA As InventoryAllocation, ByVal voucher As Voucher, ByVal voucherType As VoucherTypeInfo, ByVal voucherDate As Date) As Boolean
        IA.ItemAccount = Global.BELMEVEL.Masters.StockItem.GetStockItem(IA.StockItemID)
        IA.SerialNos = SerialNames(IA).Select(Function(n) CType(New SerialNumber(n), BELMEVEL.ISerialNumber)).ToList()
        If Not SerialNoListView.DisplaySerialNoList(IA, voucherType, voucherDate) Then Return True
        Using serials As ISerialNumber = ChildWindowFactory.GetSerialNumberWindow()
            CType(serials, frmSerialNo).Parameters = New ParamSerialNo With {.IA = IA, .voucher = voucher}
            Return serials.ShowDialog() = DialogResult.OK
        End Using
    End Function

    ''' <summary>Puts the serial numbers a line held (names) in its first batch allocation once a save has rebuilt its batches.</summary>
    Friend Shared Sub Restore(ByVal IA As InventoryAllocation, ByVal names As String())
        Dim numbers As SerialNumbers = CType(CType(IA.List_BatchAllocations(0), BatchAllocation).List_SerialNo, SerialNumbers)
        If numbers.Count = 0 Then Array.ForEach(names, Sub(n) numbers.Add(New SerialNumber(n)))
    End Sub

    Private Sub frmSerialNo_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        Dim IA As InventoryAllocation = Parameters.IA
        If IA.List_BatchAllocations.Count = 0 Then IA.List_BatchAllocations.Add(New BatchAllocation With {.Quantity = IA.Quantity, .Rate = IA.Rate, .Amount = IA.Amount})
        Dim numbers As SerialNumbers = CType(CType(IA.List_BatchAllocations(0), BatchAllocation).List_SerialNo, SerialNumbers)
        numbers.Clear()
        For r As Integer = 1 To grd.RowCount
            If grd(r, 2).Text <> String.Empty Then numbers.Add(New SerialNumber(grd(r, 2).Text))
        Next
        IA.SerialNos = numbers.Cast(Of BELMEVEL.ISerialNumber)().ToList()
    End Sub

    Private Function ShowDialogAsBaseDialog() As DialogResult Implements IBaseDialog.ShowDialog
        Return ShowDialog()
    End Function

    Private Property OwnerAsBaseDialog() As Form Implements IBaseDialog.Owner
        Get
            Return Owner
        End Get
        Set(ByVal value As Form)
            Owner = value
        End Set
    End Property

    Private Property QuitUnConditionallyAsBaseDialog() As Boolean Implements IBaseDialog.QuitUnConditionally
        Get
            Return QuitUnConditionally
        End Get
        Set(ByVal value As Boolean)
            QuitUnConditionally = value
        End Set
    End Property

End Class
