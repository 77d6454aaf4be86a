Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Transaction
Imports DRADEREL
Imports CSCode.vscs
Imports CommandMapper

''' <summary>
''' Point-of-sale dialog that takes payment by cash, cheque or card. Each tender has its own row
''' handler, validator and accounting object getter, and the parameters are kept in mPayment.
''' </summary>
Partial Public Class frmPOSPaymentOptions
    Implements IPOSPayment

#Region "Variables"
    Private mPayment As ParamPOSPayment
#End Region

#Region " Properties "


    Public Property Parameters() As ParamPOSPayment Implements IPOSPayment.Parameters
        'Property is defined to set the Field Object.
        Get
            Return mPayment
        End Get
        Set(ByVal Value As ParamPOSPayment)
            mPayment = Value
        End Set
    End Property

#End Region

#Region "Forms Events"

    ''' <summary>
    ''' Declared to satisfy IPOSPayment so callers can be notified about card details.
    ''' </summary>
    Public Event FillMsrDetails As IPOSPayment.FillMsrDetailsEventHandler Implements IPOSPayment.FillMsrDetails


    Private Sub grd_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellChanged

    End Sub


    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

#End Region

#Region "Forms Methods"
    Public Sub AutoFillMsrDetailsInGrid() Implements IPOSPayment.AutoFillMsrDetailsInGrid
    End Sub

#End Region

#Region "Grid Methods"

#Region " Get Tender Type DataTable "
#End Region

#Region " Get Bank Name DataTable "


#End Region

#Region " Get Cash Row "
    ''' <summary>
    ''' Maps a cash accounting allocation to the grid row that shows it.
    ''' </summary>
    Private Function GetCashPaymentGridRow(ByVal AA As DRADEREL.AccountingAllocation) As Integer

    End Function

#End Region

#End Region

#Region "Row Validation Methods"


#Region "Cash Row"

    ''' <summary>
    ''' Cash, cheque and card rows share one signature: row, column, new value and the row's
    ''' accounting allocation.
    ''' </summary>
    Private Sub onChangingCashRow(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sValue As String, ByVal AA As DRADEREL.AccountingAllocation)

    End Sub
#End Region


#Region "Cheque Operations"

    Private Sub onChangingChequeRow(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sValue As String, ByVal AA As DRADEREL.AccountingAllocation)

    End Sub

#End Region

#Region "Card Operations"
    Private Sub onChangingCardRow(ByVal iRow As Integer, ByVal iCol As Integer, ByVal sValue As String, ByVal AA As DRADEREL.AccountingAllocation)

    End Sub

#End Region

#End Region

#Region "Is Exchange Item"
#End Region


#Region "Resize Payment Grids To View"


#End Region

#Region "Sets the data from the form to the Screen Object"



#End Region

#Region "Show Total"

    Private Sub ShowTotal()

    End Sub


#End Region

#Region "Unsupported"

#Region "On Validating Grid"

    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function


#End Region


#Region "Grid Validations and Others"


    Private Function ValidateCashRow(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function

    Private Function ValidateChequeRow(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function
    Private Function ValidateCardRow(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function


#End Region

    Private Function ValidateXMLBeforeClosing() As Boolean


    End Function


#End Region

#Region " Get Total Amount Due Row "
    Private Function GetTotalAmountDueRow() As Integer

    End Function
#End Region

#Region " Get Total Amount Received Row"

    Private Function GetTotalAmountReceivedRow() As Integer

    End Function
#End Region

#Region "GetTotalAmountReceivedInTheRow"

    ''' <summary>
    ''' With AccAlloc left as Nothing the optional argument is omitted. A caller may pass one
    ''' allocation instead.
    ''' </summary>
    Private Function GetTotalAmountReceived(Optional ByVal AccAlloc As AccountingAllocation = Nothing) As Decimal

    End Function

#End Region

#Region " Get Cash Accounting Object "
#End Region

#Region " Get Bank Accounting Object "
#End Region

#Region " Get Credit Card Accounting Object "

    Private Function GetCreditCardAccountingObject(ByVal iRow As Integer) As AccountingAllocation

    End Function

#End Region

#Region "HAS PAYMENT MADE"
    ''' <summary>
    ''' No As clause is given, so the return type is Object.
    ''' </summary>
    Private Function HasPaymentMade()

    End Function

#End Region

End Class
