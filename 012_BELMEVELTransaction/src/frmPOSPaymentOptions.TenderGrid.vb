' Tender grid for the POS payment dialog: BeforeLoad rebuilds three column descriptors, and
' SetData runs it before ShowTotal. Per-row builders turn a grid row into an AccountingAllocation,
' choosing cash, card or bank by row number. RemoveUnnecessaryAccountingAllocationsTags moves the
' pending cash, card and bank allocations from Parameters into the data contract's
' AccountingAllocation list. Closing with OK is cancelled unless ValidateXMLBeforeClosing passes.
' Option Compare Text makes the string comparisons here, such as the empty-cell tests,
' case-insensitive.
Option Compare Text

Imports System.Drawing.Printing
Imports System.Math
Imports GridExtensions
Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms.Grid
Imports UtilityLibrary

Imports DRADEREL
Imports BELMEVEL.Transaction.TransactionConstants
Imports BELMEVEL.Transaction.frmTransactionAdditional

''' <summary>
''' Payment dialog behind IPOSPayment. Parameters carries the DRADEREL data contract and the pending
''' cash, card and bank allocations that are merged into it.
''' </summary>
Partial Public Class frmPOSPaymentOptions
    Implements IPOSPayment

#Region " Implementation "

#Region "Properties"
#End Region

#Region "Methods"

    ''' <summary>
    ''' Only an OK result is checked; any other result closes without validation, and a failed check
    ''' keeps the form open.
    ''' </summary>
    Private Sub frmPOSPaymentOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If Not Me.ValidateXMLBeforeClosing Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Columns 1 to iStartCol keep their widths. Each column from iStartCol+1 to ColCount-2 gets
    ''' usableWidth divided by the number of such columns, rounded by Convert.ToInt32. The gap
    ''' between usableWidth and the summed widths goes to adjustFreeWidthInCol. Example: usableWidth
    ''' 600, ColCount 6, column 1 at 100 and iStartCol 1 give columns 2 to 4 200 each, a sum of 700,
    ''' so the adjust column loses 100. If that range is empty the loop never runs, so its zero
    ''' divisor is never evaluated.
    ''' </summary>
    Private Sub ResizeGridsForView(ByVal iStartCol As Integer, ByVal grd As GridControl, ByVal adjustFreeWidthInCol As Integer)
        Dim usableWidth As Integer = CalculateUsableWidth(grd)
        Dim intGrdWidth As Integer = 0
        Dim i As Integer
        For i = 1 To iStartCol
            intGrdWidth = intGrdWidth + grd.ColWidths(i)
        Next
        Dim ColCount As Integer = grd.ColCount
        For i = iStartCol + 1 To ColCount - 2
            grd.ColWidths(i) = Convert.ToInt32(usableWidth / (ColCount - 2 - iStartCol))
            intGrdWidth = intGrdWidth + Convert.ToInt32(usableWidth / (ColCount - 2 - iStartCol))
        Next
        grd.ColWidths(adjustFreeWidthInCol) += (usableWidth - intGrdWidth)
    End Sub

    'Updates the date fields based on the settings provided by other models.
    Private Sub FillDate()
        Dim sDay As String
        Dim sMonth As String
        Dim sYear As String

        ' The year is read from TPLusObj.CalendarDate, while the day and month come from the data
        ' contract's Date and are left-padded to two characters.
        With Me.Parameters.oDRADERELDataContract
            sYear = CStr(TPLusObj.CalendarDate.Year)

            ' Set the day
            sDay = Me.Parameters.oDRADERELDataContract.Date.Day.ToString.PadLeft(2, Chr(48))

            ' Set the month
            sMonth = Me.Parameters.oDRADERELDataContract.Date.Month.ToString.PadLeft(2, Chr(48))

        End With

    End Sub

    Private Sub RemoveUnnecessaryAccountingAllocationsTags()

        Dim iRow As Integer

        ' Each allocation is added at the first row that matches its case and is then set to
        ' Nothing, so the other card or cheque rows skip it and it is added only once. Row numbers
        ' that match no constant do nothing.
        For iRow = 1 To 12
            Select Case iRow
                Case CASH
                    If Me.Parameters.oCashAccountingAllocation IsNot Nothing Then
                        Me.Parameters.oDRADERELDataContract.AccountingAllocation.Add(Me.Parameters.oCashAccountingAllocation)
                        Me.Parameters.oCashAccountingAllocation = Nothing
                    End If

                Case CARD_SB, CARD_CR, CARD_HDFC
                    If Me.Parameters.oCreditCardAccountingAllocation IsNot Nothing Then
                        Me.Parameters.oDRADERELDataContract.AccountingAllocation.Add(Me.Parameters.oCreditCardAccountingAllocation)
                        Me.Parameters.oCreditCardAccountingAllocation = Nothing
                    End If

                Case CHEQUE_SB, CHEQUE_CR, CHEQUE_HDFC
                    If Me.Parameters.oBankAccountingAllocation IsNot Nothing Then
                        Me.Parameters.oDRADERELDataContract.AccountingAllocation.Add(Me.Parameters.oBankAccountingAllocation)
                        Me.Parameters.oBankAccountingAllocation = Nothing
                    End If

            End Select
        Next
    End Sub

    'Gets Account Allocations Object
    Private Function GetAccountingAllocationObject(ByVal iRow As Integer) As AccountingAllocation
        ' Rows that are not a cash, card or cheque constant yield Nothing; the cash and bank
        ' builders also return Nothing for an empty ledger cell or a non-positive amount.
        Select Case iRow
            Case CASH
                Return Me.GetCashAccountingObject(iRow)
            Case CARD_SB, CARD_HDFC, CARD_CR
                Return Me.GetCreditCardAccountingObject(iRow)
            Case CHEQUE_SB, CHEQUE_HDFC, CHEQUE_CR
                Return Me.GetBankAccountingObject(iRow)
            Case Else
                Return Nothing
        End Select
    End Function

    Private Sub GridLoad()

        With Me.grd
            ' The binding is dropped before BeforeLoad rebuilds the columns.
            .DataSource = Nothing
            BeforeLoad()
        End With
    End Sub

    Public Sub SetData() Implements IPOSPayment.SetData
        Me.BeforeLoad()
        ShowTotal()
    End Sub

    Private Function GetTenderTypeDataTable() As DataTable

        Dim sSelectSQL As String

        Dim sSalesTypeCodeField As String
        Dim sSalesTypeDescField As String

        sSalesTypeCodeField = MakeField("SALESTYPE", "SALESTYPECODE")
        sSalesTypeDescField = MakeField("SALESTYPE", "SALESTYPEDESC")
        ' Limited to sales type codes 1, 2 and 3, with one row per distinct code and description,
        ' ordered by code.
        sSelectSQL = "SELECT DISTINCT " + sSalesTypeCodeField + ", " + sSalesTypeDescField + _
                            " FROM SALESTYPE WHERE " + sSalesTypeCodeField + " in (1,2,3) " + "Order by " + sSalesTypeCodeField

        Return General.GetDataTable(sSelectSQL)
    End Function

    Private Sub BeforeLoad()

        Dim cols As GridColumnDescriptorCollection = grd.TableDescriptor.Columns

        ' Clearing first keeps repeated calls, from SetData and from GridLoad, from duplicating
        ' columns.
        cols.Clear()

        Dim col As GridColumnDescriptor

        ' Column 1: Payment Mode
        col = New GridColumnDescriptor("PAYMENTMODEDISPLAY")
        col.HeaderText = "Payment Mode"
        col.HeaderStyle.Description = "DisplayText     Tender type."
        col.MaxLength = 80
        col.ReadOnly = True
        col.Width = 160
        col.ToolTipText = "Column 1: Tender Type"
        cols.Add(col)

        ' Column 2: Amount Due
        col = New GridColumnDescriptor("AMOUNTDUE")
        col.HeaderText = "Amount Due"
        col.HeaderStyle.Description = "DisplayText     Amount due."
        col.MaxLength = 80
        col.ReadOnly = True
        col.Width = 160
        col.ToolTipText = "Column 2: Amount Due"
        cols.Add(col)

        ' Column 3: Amount Received
        col = New GridColumnDescriptor("AMOUNTRECIEVED")
        col.HeaderText = "Amount Received"
        col.HeaderStyle.Description = "DisplayText     Amount received."
        col.MaxLength = 20
        col.ToolTipText = "Column 3: Amount Received"
        cols.Add(col)

        Me.grd.SetColWidths()
        Me.grd.GridColCount = cols.Count
        Me.grd.FreezeRows(0)
        Me.grd.Rows.FrozenCount = 0
    End Sub

    Private Function GetBankNameLedgersDataTable() As DataTable
        Dim sSelectSQL As String
        ' The current cost centre ID is concatenated into the SQL text, and only rows with
        ' DELETEFLAG 0 are returned.
        sSelectSQL = "select MAINCODE, BANKNAME " _
                    & "from ADDRESS where ADDRESSTYPE=3 and COSTCENTREID=" & General.GetCostCentreID() & " and DELETEFLAG=0 order by MainCode"

        Return General.GetDataTable(sSelectSQL)
    End Function

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.Resize
        ' Runs on every resize, so SetColWidths is reapplied at each new size.
        Me.grd.AllowInputMethod = False
        Me.grd.SetColWidths()
    End Sub


    Private Function GetBankAccountingObject(ByVal iRow As Integer) As AccountingAllocation
        Dim BK As AccountingAllocation
        Dim iCostCentreID As Integer
        With Me.grd
            ' A row qualifies only with a non-empty bank/cash cell and an amount above zero;
            ' AndAlso keeps CDec from running on a row whose cell is empty. The ledger code is the
            ' cell text with as many leading characters dropped as Len gives for
            ' General.GetCostCentreID. The amount goes to dCredit, with dDebit set to 0.
            If CStr(.Item(iRow, COL_BANKCASH)) IsNot Nothing AndAlso CStr(.Item(iRow, COL_BANKCASH)) <> "" AndAlso CDec(.Item(iRow, COL_AMOUNT)) > 0 Then
                BK = New AccountingAllocation
                iCostCentreID = General.GetCostCentreID()
                BK.oLedger.Code = Strings.Right(CStr(.Item(iRow, COL_BANKCASH)), Len(CStr(.Item(iRow, COL_BANKCASH))) - Len(General.GetCostCentreID))
                BK.dDebit = 0
                BK.dCredit = CDec(.Item(iRow, COL_AMOUNT))
            Else
                BK = Nothing
            End If
        End With

        Return BK
    End Function

    Private Function GetCashAccountingObject(ByVal iRow As Integer) As AccountingAllocation
        Dim AC As AccountingAllocation

        With Me.grd
            ' Same rule and ledger-code trimming as the bank builder: Nothing unless the cell is
            ' filled and the amount is positive, otherwise a credit-only allocation.
            If CStr(.Item(iRow, COL_BANKCASH)) IsNot Nothing AndAlso CStr(.Item(iRow, COL_BANKCASH)) <> "" AndAlso CDec(.Item(iRow, COL_AMOUNT)) > 0 Then
                AC = New AccountingAllocation
                AC.oLedger.Code = Strings.Right(CStr(.Item(iRow, COL_BANKCASH)), Len(CStr(.Item(iRow, COL_BANKCASH))) - Len(General.GetCostCentreID))
                AC.dDebit = 0
                AC.dCredit = CDec(.Item(iRow, COL_AMOUNT))
            Else
                AC = Nothing
            End If
        End With
        Return AC
    End Function

    Private Function FindCreaditCardRow(ByVal iRow As Integer) As Integer
        Return 0
    End Function






    Private Function GetAmountofBankLedgers() As Decimal
        Return 0
    End Function





    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grd.CurrentCellKeyDown

    End Sub


#End Region

#End Region

End Class
