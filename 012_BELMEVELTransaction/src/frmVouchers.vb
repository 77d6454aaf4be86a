''' <summary>
''' The voucher screen opened on a row of a voucher list (drill-down). Guess: the row carries the
''' voucher's id as VouchersID.
''' </summary>
Public Class frmVouchers
    Inherits frmVoucher

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(CInt(dr("VouchersID")), False, False)
    End Sub

    ''' <summary>
    ''' The screen a voucher of the row is entered in, by its kind (EntityType): POS bills, stock,
    ''' physical stock, manufacturing and commission journals open in their own windows, as do excise payments (by their type), the others here.
    ''' </summary>
    Public Shared Function ForRow(ByVal dr As DataRow) As Form
        Dim id As Integer = CInt(dr("VouchersID"))
        If Convert.ToString(dr("VoucherTypesID")) = CStr(VoucherTypes.ExciseReceipts) Then Return New frmExcisePymtRcptNew(id, False)
        If New BELMEVEL.DBMisc().ExecuteQueryReturnField("SELECT VoucherID FROM NEWSTOCKITEMORDER WHERE VoucherID = @p0", id) IsNot Nothing Then Return New frmManufacturingProcessOrder(BELMEVEL.VoucherType.Abbr.Manufacturing_Journal, CInt(dr("VoucherTypesID"))) With {.VouchersID = id}
        Select Case If(dr.Table.Columns.Contains("EntityType"), Convert.ToString(dr("EntityType")), String.Empty)
            Case GetType(DRADEREL.POSInvoice).Name : Return New frmPOS(String.Empty, CInt(dr("VoucherTypesID"))) With {.VouchersID = id}
            Case GetType(DRADEREL.StockJournal).Name : Return New frmStockJournal(id)
            Case GetType(DRADEREL.PhysicalStock).Name : Return New frmPhysicalStock(id)
            Case GetType(DRADEREL.ManufacturingJournal).Name : Return New frmManufacturingJournal(id)
            Case GetType(DRADEREL.CommissionJournal).Name : Return New frmCommissionJournal(id)
        End Select
        Return New frmVouchers(dr)
    End Function
End Class
