Imports ADODB

''' <summary>
''' The manufacturing order that frmManufacturingProcessOrder fills and keeps: one row of
''' NEWSTOCKITEMORDER per order voucher (the columns the screen reads back when it loads one).
''' </summary>
Public Class ManufacturingOrder
    Public Property VoucherID As Integer
    Public Property VoucherType As Integer
    Public Property OrderNumber As String
    Public Property OrderReferenceValue As String
    Public Property ReferenceNo As String
    Public Property BatchName As String
    Public Property OrderVouchersDate As Date
    ''' <summary>The stock item (the combo's SelectedValue, its ID).</summary>
    Public Property OrderItemName As Object
    Public Property OrderItemShortDescription As String
    Public Property ProcessTypeId As Integer
    Public Property OrderQuantity As Decimal
    Public Property ExpiryDays As String
    Public Property IsValid As Boolean
    Public Property AttachmentId As Integer
    Public Property ProjectId As Integer
    Public Property MoStatus As eProcessStatus

    ''' <summary>No rule of its own yet: an order whose fields were set is reported valid.</summary>
    Public Function ValidateAllObject() As BELMEVEL.MasterSaveEventArgs
        Return New BELMEVEL.MasterSaveEventArgs
    End Function

    ''' <summary>Adds the order's row.</summary>
    Public Sub Save()
        Execute("INSERT INTO NEWSTOCKITEMORDER (VoucherID, OrderTypeID, OrderNumber, BatchName, StockItemID, ProcessTypeID, Quantity, ExpiryDays, ProjectID, Status, VouchersDate) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                VoucherID, VoucherType, OrderNumber, BatchName, OrderItemName, ProcessTypeId, OrderQuantity, ExpiryDays, ProjectId, CInt(MoStatus), OrderVouchersDate)
    End Sub

    ''' <summary>Writes the order's fields to its row.</summary>
    Public Sub ModifyMFGOrder()
        Execute("UPDATE NEWSTOCKITEMORDER SET OrderTypeID = ?, OrderNumber = ?, BatchName = ?, StockItemID = ?, ProcessTypeID = ?, Quantity = ?, ExpiryDays = ?, ProjectID = ?, VouchersDate = ? WHERE VoucherID = ?",
                VoucherType, OrderNumber, BatchName, OrderItemName, ProcessTypeId, OrderQuantity, ExpiryDays, ProjectId, OrderVouchersDate, VoucherID)
    End Sub

    ''' <summary>Writes the order's status to its row.</summary>
    Public Sub ModifyStatus()
        Execute("UPDATE NEWSTOCKITEMORDER SET Status = ? WHERE VoucherID = ?", CInt(MoStatus), VoucherID)
    End Sub

    ''' <summary>Removes the order's row; True once done.</summary>
    Public Function Delete() As Boolean
        Execute("DELETE FROM NEWSTOCKITEMORDER WHERE VoucherID = ?", VoucherID)
        Return True
    End Function

    Private Shared Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = BELMEVELConnection.belmevelDBconn
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.Append(cmd.CreateParameter("p" & i, DataTypeEnum.adVariant, ParameterDirectionEnum.adParamInput, 0, values(i)))
        Next
        cmd.Execute()
    End Sub
End Class
