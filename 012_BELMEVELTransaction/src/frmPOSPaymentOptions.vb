' Takes payment for a point-of-sale bill on a grid with one row per tender kind, starting at grid
' row 1, where only the amount-received column is typed. Each accepted edit calls ShowTotal. On
' first use ShowTotal fills the rows from GetTenderTypeDataTable, then writes beside each tender
' what is still due and puts the received total in the status bar. ValidateXMLBeforeClosing turns
' every row with a positive amount into an AccountingAllocation in
' Parameters.oDRADERELDataContract, after looking up the tender's ledger. mTenders links grid row
' r to tender ID mTenders(r - 1), so the rows must be filled before any of them is read.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Transaction
Imports DRADEREL
Imports CSCode.vscs
Imports CommandMapper

Partial Public Class frmPOSPaymentOptions
    Implements IPOSPayment

    ''' <summary>Guess: the tender rows of the payment grid (cash, cards and cheques per bank).</summary>
    Private Const CASH As Integer = 1
    Private Const CARD_SB As Integer = 2
    Private Const CARD_CR As Integer = 3
    Private Const CARD_HDFC As Integer = 4
    Private Const CHEQUE_SB As Integer = 5
    Private Const CHEQUE_CR As Integer = 6
    Private Const CHEQUE_HDFC As Integer = 7
    ''' <summary>Guess: the column with the cost centre + ledger code of the tender, and the amount received.</summary>
    Private Const COL_BANKCASH As Integer = 1
    Private Const COL_AMOUNT As Integer = 3

    ''' <summary>A field named with its table: TABLE.FIELD.</summary>
    Private Function MakeField(ByVal table As String, ByVal field As String) As String
        ' E.g. MakeField("LEDGER", "Name") gives "LEDGER.Name".
        Return table & "." & field
    End Function

    ''' <summary>The grid's width without its row header, to share among the columns.</summary>
    Private Function CalculateUsableWidth(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl) As Integer
        ' E.g. a client width of 600 with a 40-wide header column leaves 560.
        Return grid.ClientSize.Width - grid.ColWidths(0)
    End Function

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

    Public Event FillMsrDetails As IPOSPayment.FillMsrDetailsEventHandler Implements IPOSPayment.FillMsrDetails


    Private Sub grd_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellChanged

    End Sub


    ''' <summary>Only the amount received of a tender row is typed (a number); the totals follow.</summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' Any column other than the amount is refused, and so is non-blank text that is not
        ' numeric; blank text is accepted and clears the amount.
        If colIndex <> COL_AMOUNT OrElse (value.Trim <> String.Empty AndAlso Not IsNumeric(value)) Then
            Cancel = True
            Exit Sub
        End If
        ' The trimmed text is stored before ShowTotal so GetDecimal reads the newly typed value.
        grd.SetText(rowIndex, colIndex, value.Trim)
        ShowTotal()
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
    ''' <summary>The tender (tblTender ID) of each grid row, from row 1.</summary>
    Private ReadOnly mTenders As New List(Of Integer)

    ''' <summary>One row per tender kind (GetTenderTypeDataTable): its name, the amount due and the amount received.</summary>
    Private Sub FillTenderRows()
        ' Clearing first keeps a refill from appending; list index i matches grid row i + 1.
        mTenders.Clear()
        Dim dt As DataTable = GetTenderTypeDataTable()
        ' Column 0 of the table is read as the tender ID and column 1 as the text shown in the
        ' row.
        grd.RowCount = dt.Rows.Count
        For i As Integer = 0 To dt.Rows.Count - 1
            mTenders.Add(CInt(dt.Rows(i)(0)))
            grd.SetText(i + 1, COL_BANKCASH, CStr(dt.Rows(i)(1)))
        Next
    End Sub
#End Region

#Region " Get Bank Name DataTable "


#End Region

#Region " Get Cash Row "
    Private Function GetCashPaymentGridRow(ByVal AA As DRADEREL.AccountingAllocation) As Integer

    End Function

#End Region

#End Region

#Region "Row Validation Methods"


#Region "Cash Row"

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

    ''' <summary>Shows what is still due beside each tender and the amount received of the bill in the status bar.</summary>
    Private Sub ShowTotal()
        ' Rows are filled on first use; if the table has no rows, RowCount stays 0 and the loop
        ' below does nothing.
        If grd.RowCount = 0 Then FillTenderRows()
        Dim received As Decimal = GetTotalAmountReceived()
        For r As Integer = 1 To grd.RowCount
            ' Column 2 shows the bill total less what the other rows received; e.g. with total
            ' 1000, cash 600 and card 300, received is 900, so cash shows 700, card 400 and every
            ' empty row 100.
            grd.SetText(r, 2, (Parameters.TotalAmount - received + grd.GetDecimal(r, COL_AMOUNT)).ToString("0.00"))
        Next
        StatusBarPanel1.Text = "Received " & received.ToString("0.00") & " of " & Parameters.TotalAmount.ToString("0.00")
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

    ''' <summary>
    ''' Puts one debit line per tender row with an amount received (the tender's ledger) into
    ''' the invoice's payment data; False (the dialog stays open) when nothing was received.
    ''' </summary>
    Private Function ValidateXMLBeforeClosing() As Boolean
        ' Closing is refused while the total received is not above zero.
        If Not HasPaymentMade() Then
            StatusBarPanel1.Text = "Enter the amount received against a tender."
            Return False
        End If
        Dim list As List(Of AccountingAllocation) = Parameters.oDRADERELDataContract.AccountingAllocation
        ' Existing allocations are cleared first so accepting again does not add duplicates.
        list.Clear()
        For r As Integer = 1 To grd.RowCount
            If grd.GetDecimal(r, COL_AMOUNT) <= 0 Then Continue For
            ' The LEFT JOIN keeps the tender when it has no ledger; a null LedgerID then becomes 0
            ' and Convert.ToString turns the null name into an empty string.
            Dim ledger As DataRow = New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT t.LedgerID, l.Name FROM tblTender t LEFT JOIN LEDGER l ON l.ID = t.LedgerID WHERE t.ID = @p0", mTenders(r - 1)).Rows(0)
            ' Every line is marked deemed positive with the row's amount.
            list.Add(New AccountingAllocation With {.TenderID = mTenders(r - 1), .LedgerID = CInt(If(IsDBNull(ledger(0)), 0, ledger(0))), .LedgerName = Convert.ToString(ledger(1)), .Amount = grd.GetDecimal(r, COL_AMOUNT), .IsDeemedPositive = True})
        Next
        Return True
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

    Private Function GetTotalAmountReceived(Optional ByVal AccAlloc As AccountingAllocation = Nothing) As Decimal
        ' Given an allocation, only its amount is returned; otherwise the amount column is summed
        ' over rows 1 to RowCount.
        If AccAlloc IsNot Nothing Then Return AccAlloc.Amount
        Dim total As Decimal = 0
        For r As Integer = 1 To grd.RowCount
            total += grd.GetDecimal(r, COL_AMOUNT)
        Next
        Return total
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
    Private Function HasPaymentMade()
        ' The sum decides, not any single row: amounts 100 and -100 total 0 and count as no
        ' payment.
        Return GetTotalAmountReceived() > 0
    End Function

#End Region

End Class
