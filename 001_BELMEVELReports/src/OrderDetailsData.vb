Imports Microsoft.VisualBasic

<Serializable()> Public Class OrderDetailsData
    Implements IDisposable, IReportData

    Dim displayOptions As ParamOrderDetails
    Dim noOfDays As Decimal

    ''' <summary>
    ''' Divides the shared data field in place, so each call divides again: two calls with Multipler
    ''' 2 leave a quarter of the amount. A zero Multipler raises DivideByZeroException.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)
        data.OrderAmount /= Multipler
        data.OrderRate /= Multipler

    End Function

#Region "Function GetData()"
    Public Function GetData() Implements IReportData.GetData
        Return GetSalePurchaseOrderData()
    End Function
#End Region

#Region "Options"
    Public Property Options() Implements IReportData.Options
        Get
        End Get
        Set(ByVal Value)
            displayOptions = Value
        End Set
    End Property
#End Region

    Dim goodsTotalBalanceQty, outTotalBalanceQty, clearTotalBalanceQty, goodsTotalOrderQty, outTotalOrderQty, clearTotalOrderQty, goodsTotalValue, outTotalValue, clearTotalValue As Decimal

#Region "Data genration"
    ''' <summary>
    ''' Created with the instance and changed in place by Multicurrency.
    ''' </summary>
    Dim data As New Collection.OrderDetails.VoucherData
    Private Function GetSalePurchaseOrderData() As Collection.OrderDetails.VoucherData

    End Function
#End Region

#Region "Dispose"
    Private disposedValue As Boolean = False ' To detect redundant calls

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        ' disposedValue is set on every call, so later calls skip the body.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
