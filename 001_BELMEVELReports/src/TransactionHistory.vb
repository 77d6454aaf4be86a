' Builds HTML fragments that describe a voucher's follow-up state and its detail lines. GetHistory
' loads a voucher, uses its type to choose the helper that produces the "outstanding" text, and
' returns that text. GetStockTransactionDetails puts that text below the table that
' GetTransactionDetails builds. The public Invoice wrappers return only the detail table, and the
' Voucher wrappers return the table with the history added. CSTDetails runs on its own: it lists
' credit lines of sales invoices between the public startDate and endDate, so both dates must be
' set before it is called.
Imports System.Text
Imports DRADEREL

<Serializable()> Public Class TransactionHistory
    Dim mVouchersID As Integer
    Dim abbr As String
    Dim sb As StringBuilder
    ''' <summary>
    ''' These are the date bounds that CSTDetails puts into its query as MM-dd-yyyy text, and both
    ''' ends are included.
    ''' </summary>
    Public startDate, endDate As DateTime
    Dim TRdata As String

    Private Sub Print(ByVal msg As String)
        sb.Append(msg)
    End Sub

    Private Sub Show()

    End Sub

    ''' <summary>The ledger sales receipts are booked to (company setting SalesReceiptLedgerID; a
    ''' guess at the setting), which the CST details tell apart.</summary>
    Private ReadOnly Property sGSalesReceipt() As Integer
        Get
            ' Val reads only the leading number in the setting text, so text that does not start
            ' with digits gives 0. The setting is read again each time the property is used.
            Return CInt(Val(gCompanyStringSettings.GetSetting("SalesReceiptLedgerID")))
        End Get
    End Property

    ''' <summary>The voucher's details (TransactionDetails) as an HTML table, one row each.</summary>
    Private Function GetTransactionDetails(ByVal vouchersID As Integer) As StringBuilder
        ' The first two columns of each detail row become two cells. CStr on column 0 throws on
        ' DBNull, but ToString on column 1 turns DBNull into empty text. Both values are
        ' HTML-encoded before they are appended.
        Dim html As New StringBuilder("<table style=""width:100%"">" & vbCrLf)
        For Each r As DataRow In New TransactionDetails(vouchersID).GetTransactionDetails().Rows
            html.Append("<tr><td>" & System.Net.WebUtility.HtmlEncode(CStr(r(0))) & "</td><td>" & System.Net.WebUtility.HtmlEncode(r(1).ToString) & "</td></tr>" & vbCrLf)
        Next
        html.Append("</table>" & vbCrLf)
        Return html
    End Function

    ''' <summary>A stock voucher's details, with the voucher's transaction history beneath.</summary>
    Private Function GetStockTransactionDetails(ByVal vouchersID As Integer) As StringBuilder
        ' Append returns the same builder, so the result is the detail table followed by the
        ' history text. GetHistory returns Object, so Append writes its ToString.
        Return GetTransactionDetails(vouchersID).Append(GetHistory(vouchersID))
    End Function

    ''' <summary>
    ''' There is no As clause, so the result is typed Object but always holds a String. That string
    ''' is empty when the voucher type matches no case or when a case's condition fails.
    ''' </summary>
    Public Function GetHistory(ByVal VouchersID As Integer)

        mVouchersID = VouchersID
        Dim Outstanding As String = ""

        ' The CType casts below expect GetVoucher to return the subclass that matches the type ID.
        ' Any other runtime type throws InvalidCastException.
        Dim v As DRADEREL.Voucher = DRADEREL.Voucher.GetVoucher(VouchersID)
        Select Case v.VoucherTypeID
            Case ClauseType.Sales_Delivery_Note, ClauseType.Purchase_Delivery_Note
                With CType(v, DRADEREL.GeneralVoucher)
                    ' Any non-zero IsUsed result for the tracking number leads to
                    ' SalesBillsPending, for both sales and purchase delivery notes.
                    If Not BELMEVELVouchers.IsUsed(.TrackingNumber, v.VoucherTypeAbbrevation) = 0 Then
                        Outstanding = SalesBillsPending(.TrackingNumber)
                    End If
                End With

            Case ClauseType.Sales_Receipt, ClauseType.Purchase_Receipt
                With CType(v, DRADEREL.InvoiceVoucher)
                    Dim i As Integer
                    ' On-account and advance receipts skip the item scan and return empty text.
                    If Not (.RefType = references.OnAccount Or .RefType = references.Advance) Then
                        ' Items are checked in order, and the first one whose reference IsUsed
                        ' reports as non-zero decides the result. For example, with references A
                        ' and B where only B is used, the result is "B-" followed by
                        ' ChequeLedgerID.
                        For i = 0 To .Items.Count - 1

                            If Not BELMEVELVouchers.IsUsed(.Items(i).RefNumber, CInt(ClauseType.Outstanding), v.VoucherTypeAbbrevation, .RefType) = 0 Then
                                Outstanding = OutstandingPaymentReceipt(.Items(i).RefNumber, .ChequeLedgerID)
                                Exit For
                            End If
                        Next
                    End If
                End With

            Case ClauseType.Sales_Order, ClauseType.Purchase_Order
                With CType(v, DRADEREL.GeneralVoucher)
                    ' Only the first item is consulted, and a Nothing reference gives empty text.
                    If .Items(0).RefNumber IsNot Nothing Then
                        Dim bIsSalesOrder As Boolean
                        bIsSalesOrder = (v.VoucherTypeID = ClauseType.Sales_Order)
                        ' The Sales record is loaded from the first item's reference and stock
                        ' item. Its RefNo and item ID then drive the outstanding lookup.
                        Dim sales As New BELMEVELVouchers.Sales(.Items(0).RefNumber, .Items(0).StockItemID)
                        Outstanding = SalePurchaseOrderOutstanding(sales.Vouchers.RefNo, sales.Items.Stockitemid, .Items(0).StockItemName, bIsSalesOrder)
                    End If
                End With

            Case ClauseType.SeviceInvoice

        End Select

        Return Outstanding

    End Function

    ''' <summary>
    ''' The tracking number does not affect the result: every call returns the same fixed text.
    ''' </summary>
    Private Function SalesBillsPending(ByVal trackingNumber As String) As String
        Return "Execution<br>"
    End Function

    Private Function PurchaseBillsPending(ByVal trackingNumber As String) As String

    End Function

    Private Function SalePurchaseOrderOutstanding(ByVal orderNo As String, ByVal stockItemID As Integer, ByVal stockItemName As String, ByVal bIsSalesOrder As Boolean) As String
        Dim sb As New StringBuilder
        Dim sales As New BELMEVELVouchers.Sales()
        Dim VouchersID As Integer
        Dim qty As Double
        ' Doubling single quotes keeps the order number inside the SQL string literal. The same
        ' escaped value is reused in the reader filter further down.
        Dim safeOrderNo As String = Replace(orderNo, "'", "''")
        ' Counts lines that reference this order and item with a positive quantity and used=1,
        ' from vouchers that are not sales orders.
        Dim countsql As String = "SELECT  *  FROM     Sales RIGHT OUTER JOIN    tblVouchers ON Sales.VouchersID = tblVouchers.VouchersID" & vbCrLf & _
                                " WHERE   (tblVouchers.VoucherTypesID<>" & ClauseType.Sales_Order & ") and (Sales.RefNo = '" & safeOrderNo & "' ) AND (Sales.StockItemID = " & stockItemID & ") AND (Sales.Quantity > 0)  and used=1"
        sb.Append(vbCrLf & "<table cellpadding=0 cellspacing=0 style=""width:100%"" ><tr><td style=""font-weight:bold;font-size:1.2em"">Outstanding</td><td style=""text-align:right""><img src=""images/expand.gif"" title=""Expand/Collapse Transaction Item "" /></td></tr></table>" & vbCrLf)
        Dim irc As Integer = GetRecordCount(countsql)
        ' The expandable pending block is built only when that count is zero. Otherwise the result
        ' is just the Outstanding heading table.
        If irc = 0 Then
            sb.Append(vbCrLf & "<div >" & vbCrLf)
            ' The Opening quantity comes from the Sales object created on entry, not from orderNo.
            ' It has two decimals and no digit grouping, so 1234.5 shows as 1234.50.
            sb.Append(vbCrLf & "<table style=""width:100%"" ><tr><td style=""width:100px"">&nbsp;</td><td style=""width:217px"">Opening</td><td align=""right"" style=""width:100px"">" & FormatNumber(sales.Items.Qty, 2, , TriState.False, TriState.False) & "</td></tr>" & vbCrLf)

            Dim remain As Double = sales.Items.Qty
            Dim pendingCaption As String
            ' The pending caption is Invoiced for sales orders and Received for purchase orders.
            If bIsSalesOrder Then
                pendingCaption = "Invoiced"
            Else
                pendingCaption = "Received"
            End If

            ' The row's click handler calls Expand with the id of the div opened next, which
            ' starts hidden. Sales and purchase orders both use this same id.
            sb.Append(vbCrLf & "<tr onclick=""Expand('pendingOrderDetailsSales')""  style=""background-color:#fffcf5"" ><td rowspan=""2"">&nbsp;</td><td>Pending (" & pendingCaption & ")</td><td>&nbsp;</td></tr>" & vbCrLf)
            sb.Append("</table><div id=""pendingOrderDetailsSales"" style=""display:none"">")
            Dim sc As New BELMEVELVouchers.Sales
            ' Lists lines of the same order and stock item that have a positive quantity and no
            ' Outstanding value.
            Dim sds As SqlClient.SqlDataReader = sc.GetRecordsDR("RefNo='" & safeOrderNo & "' and StockItemID=" & stockItemID & " and (Sales.Quantity>0) and Outstanding is null")
            If sds.HasRows Then
                Dim tv As BELMEVELVouchers.Vouchers
                Dim ta As BELMEVELAccounts.Account
                While sds.Read()
                    VouchersID = CType((sds.Item("VouchersID")), Integer)
                    tv = New BELMEVELVouchers.Vouchers(VouchersID)

                    ' Only lines whose voucher is a new reference are shown and subtracted. For
                    ' example, an opening of 10 less listed lines of 4 and 3 leaves remain at 3.
                    If tv.RefType = references.NewReference Then
                        ta = New BELMEVELAccounts.Account(tv.LedgerID)
                        qty = CType(sds.Item("Quantity"), Double)
                        remain -= qty
                        sb.Append(vbCrLf & " <table  style=""width:100%"" >")
                        sb.Append("<tr><td style=""width: 100px;"">")
                        ' Each pending line shows the voucher date, the ledger account name and
                        ' the quantity in the Opening row's number format.
                        sb.Append(tv.VoucherDate.ToString("dd MMM yyyy") & "</td><td style=""width: 217px;"">" & ta.Name & "</td><td style=""width: 100px;"" align=""right"">" & FormatNumber(qty, 2, , TriState.False, TriState.False) & "</td></tr>" & vbCrLf)
                        sb.Append("</table>" & vbCrLf)

                    End If
                End While
            End If
            sds.Close()
            sb.Append("</div>" & vbCrLf)


            sb.Append("</div>" & vbCrLf)
            sb.Append("<div style=""display:none;"" id=""pending"" />")
            sb.Append("</div>")

        End If
        Return sb.ToString

    End Function

    ''' <summary>
    ''' The result is the reference and the ledger ID joined by a hyphen, so RefNo INV7 with ledger
    ''' 12 gives INV7-12. The record loaded by GetRecord does not change this text.
    ''' </summary>
    Private Function OutstandingPaymentReceipt(ByVal RefNo As String, ByVal LedgerID As Integer) As String
        Dim sq As New BELMEVELVouchers.Sales
        sq.GetRecord("RefNo='" & Replace(RefNo, "'", "''") & "'")
        Return RefNo & "-" & LedgerID
    End Function

    ''' <summary>
    ''' Each Invoice wrapper in this class returns only the detail table for the voucher's primary
    ''' key.
    ''' </summary>
    Public Function SalesOrderOutstandingInvoice(ByVal v As InvoiceVoucher) As StringBuilder
        Return GetTransactionDetails(v.PrimaryKeyID)
    End Function

    ''' <summary>
    ''' Each Voucher wrapper in this class returns the detail table with GetHistory's text for the
    ''' same key appended.
    ''' </summary>
    Public Function SalesOrderOutstandingVoucher(ByVal g As GeneralVoucher) As StringBuilder

        Return GetStockTransactionDetails(g.PrimaryKeyID)
    End Function

    Public Function PurchaseOrderOutstandingInvoice(ByVal v As InvoiceVoucher) As StringBuilder
        Return GetTransactionDetails(v.PrimaryKeyID)
    End Function

    Public Function PurchaseOrderOutstandingVoucher(ByVal g As GeneralVoucher) As StringBuilder

        Return GetStockTransactionDetails(g.PrimaryKeyID)
    End Function

    Public Function SalesBillPendingInvoice(ByVal v As InvoiceVoucher) As StringBuilder

        Return GetTransactionDetails(v.PrimaryKeyID)
    End Function

    Public Function SalesBillPendingVoucher(ByVal g As GeneralVoucher) As StringBuilder

        Return GetStockTransactionDetails(g.PrimaryKeyID)
    End Function

    Public Function PurchaseBillPendingInvoice(ByVal v As InvoiceVoucher) As StringBuilder

        Return GetTransactionDetails(v.PrimaryKeyID)
    End Function


    Public Function PuchaseBillPendingVoucher(ByVal g As GeneralVoucher) As StringBuilder

        Return GetStockTransactionDetails(g.PrimaryKeyID)

    End Function

    Public Function OutstandingInvoice(ByVal v As InvoiceVoucher) As StringBuilder

        Return GetTransactionDetails(v.PrimaryKeyID)
    End Function

    Public Function OutstandingVoucher(ByVal g As GeneralVoucher) As StringBuilder
        Return GetStockTransactionDetails(g.PrimaryKeyID)

    End Function

    ''' <summary>
    ''' Builds one table row per credit line (DrCr=0) of a sales invoice that is posted to LedgerID
    ''' or to the sales CST ledger. Each row carries a tooltip table of follow-up entries.
    ''' </summary>
    Public Function CSTDetails(ByVal LedgerID As Integer, ByVal IsFormIssuable As Boolean) As StringBuilder
        Dim sb As New StringBuilder
        Dim CSTLedgerID As Integer = Company.GetCore.TaxLedgerNames.SalesCST
        Dim sql As String
        sql = VouchersData.SelectQuery & VouchersData.JoinQuery
        ' Both ledgers go into a single IN list, so one reader returns the party lines and the CST
        ' lines mixed together.
        sql &= " where tblTwosidedData.LedgerID in (" & LedgerID & "," & CSTLedgerID & ")"
        sql &= " and tblTwosidedData.DrCr=0"
        sql &= " and tblVouchers.VoucherTypesID =" & ClauseType.Sales_Invoice
        ' Only the calendar dates of startDate and endDate are used, and both bounds are
        ' inclusive.
        sql &= " and tblVouchers.VoucherDate>='" & startDate.ToString("MM-dd-yyyy") & "' and tblVouchers.VoucherDate<='" & endDate.ToString("MM-dd-yyyy") & "'"

        Dim irc As Integer = GetRecordCount(sql)
        Dim cntr As Integer = 0
        Dim ledgerWise As Double = 0.0
        Dim ledgerWiseStr As String = "uknown"
        Dim ledgerWiseVar As Double
        Dim voucherAmount As Double = 0.0
        Dim ledgerText As String
        Dim transactionAmount As Double = 0.0
        Dim voucherDate As DateTime
        Dim formAmount As Double
        Dim formOwnedAmount As Double
        Dim formBulkAmount As Double
        Dim formOwnedLedger As String = "<font color=red>Outstanding</font>"
        Dim lastLedger As String = "<font color=red>Some unexpected Error has occured</font>"
        Dim rowLedgerID As Integer
        Dim formOwnedID As Integer = 0
        Dim formBulkID As Integer = 0
        Dim formText As String
        Dim isFound, isFormOwned, isFormReceived, isFormBulk As Boolean
        Dim formReceivedAmont As Double
        Dim formReceivedVouchersID, formOwnedVouchersID, formBulkVouchersID As Integer
        Dim formReceivedVoucherDate As DateTime
        Dim formReceivedNarration As String
        Dim formNarration As String
        Dim formBulkedVoucherDate As DateTime
        Dim formOwnedVoucherDate As DateTime
        Dim formOwnedNarration As String
        Dim formBulkedQuantity As Double
        Dim formReceivedNo As String = ""
        Dim vt As String
        Dim rowVouchersID As Integer


        sb.Append("<table style=""width:100%;"">" & vbCrLf)
        sb.Append("<tr>")
        sb.Append("<th style=""text-align:left"" width=""200"">Vt type</th>")
        sb.Append("<th style=""text-align:Left"" width=""200"">Ledger Name</th>")
        sb.Append("<th width=""100"">Date</th>")
        sb.Append("<th style=""text-align:right"" width=""100"">Value</th>")
        sb.Append("<th style=""text-align:right"" width=""100"">CST</th>")
        ' The Form No heading is added only when IsFormIssuable is False.
        If Not IsFormIssuable Then
            sb.Append("<th style=""text-align:right"" width=""100"">Form No</th>")
        End If
        sb.Append("</tr>" & vbCrLf)


        Dim sd As System.Data.SqlClient.SqlDataReader = GetRecordsDR(sql, "tblVouchers.VouchersID")
        While sd.Read()

            voucherAmount = CType(sd.Item("VoucherAmount"), Double)

            transactionAmount = CType(sd.Item("Amount"), Double)
            rowLedgerID = CType(sd.Item("LedgerID"), Integer)

            ' A line that is not on the CST ledger shows its ledger name, and its ledgerWiseVar is
            ' the line amount as a percentage of the voucher amount (250 of 1000 gives 25). A zero
            ' voucher amount yields Infinity or NaN, not an exception. CST lines are labelled CST.
            If rowLedgerID <> CSTLedgerID Then
                ' lastLedger becomes "Same Ledger" when the narration equals the previous value,
                ' and the narration otherwise. Narrations N, N, N therefore give N, Same Ledger,
                ' N, because the third one is compared with "Same Ledger".
                lastLedger = IIf(lastLedger = sd.Item("Narration").ToString(), "Same Ledger", sd.Item("Narration").ToString())
                ledgerText = CType(sd.Item("Name"), String)
                ledgerWiseVar = (transactionAmount * 100) / voucherAmount
            Else
                ledgerText = "CST"
                ledgerWiseVar = 0.0
            End If
            voucherDate = CType(sd.Item("VoucherDate"), DateTime)
            rowVouchersID = sd.Item("VouchersID")
            sb.Append("<tr>")
            sb.Append("<td style=""text-align:left"" height=""25"">" & vbCrLf)


            vt = sd.Item("Abbr").ToString

            sb.Append(vt)
            isFound = False
            ' GSIVA and CSIVA rows reset the bulk-form values, but only for non-CST lines. Every
            ' other voucher type resets the owned-form values and clears isFormOwned.
            If vt = "GSIVA" Or vt = "CSIVA" Then
                If rowLedgerID <> CSTLedgerID Then
                    formBulkAmount = 0
                    formBulkID = sd.Item("LedgerID")
                    formBulkVouchersID = 0
                    formBulkedVoucherDate = sd.Item("VoucherDate")

                    formAmount = 0.0

                    formNarration = lastLedger

                    formText = formAmount.ToString("0,0.00")
                    isFormBulk = True
                    formBulkedQuantity = 0.0

                    If rowLedgerID <> CSTLedgerID Then
                        ledgerWise += formAmount
                        ledgerWiseStr = formText
                    End If
                    sb.Append("</td>" & vbCrLf)
                End If
            Else

                formOwnedAmount = 0.0
                formOwnedVouchersID = 0
                ' The short date text converts back to a DateTime, so this is today's date at
                ' midnight.
                formOwnedVoucherDate = DateTime.Now.ToShortDateString
                formOwnedNarration = "Did not form CST"

                formAmount = 0.0
                formReceivedNarration = "Not CST can be received"
                isFormBulk = False
                isFormOwned = False

                formText = formAmount.ToString("0,0.00")

                If rowLedgerID <> CSTLedgerID Then
                    ledgerWise += formAmount
                    ledgerWiseStr = formText
                End If
                sb.Append("</td>" & vbCrLf)
            End If

            sb.Append("<td style=""text-align:left"">" & ledgerText & "</td>")

            sb.Append("<td align=""center"">" & voucherDate.ToString("dd-MMM-yyyy") & "</td>")

            sb.Append("<td align=""right""; onmouseover=""Tip('")

            sb.Append("<table style=""border-collapse:collapse;"" style=""text-decoration:underline; cursor:hand"" id=""" & cntr & """ >")

            sb.Append("<tr height=""20""><td><b>TRX Type</b></td><td><b>TRX No</b></td><td><b>Date</td><td align=""right"" colspan=""2""><b>Value</b></td></tr>")
            ' Lines not on the sales receipt ledger get an empty Sales Receipt row, and lines on
            ' that ledger get a Pending row instead.
            If rowLedgerID <> sGSalesReceipt Then
                sb.Append("<tr>")
                sb.Append("<td height=""20"">Sales Receipt</td>")
                sb.Append("<td ></td>")

                ' Assigning 0 to the String variable stores the text "0".
                formReceivedNo = 0
                sb.Append("<td></td>")
                sb.Append("<td align=""right"">")
                sb.Append("</td>")
                sb.Append("</tr>")
            Else

                sb.Append(" <tr>")
                sb.Append("<td width=""20"">Pending</td>")
                sb.Append("<td height=""20"">&nbsp;</td>")
                sb.Append("<td height=""20"">&nbsp;</td>")
                sb.Append("<td height=""20"">&nbsp;</td>")
                sb.Append("<td align=""right""> &nbsp;</td>")
                sb.Append("</tr>")
            End If
            If Not formOwnedVouchersID = 0 Then
                sb.Append("<tr><td>Sales Invoice</td>")
                sb.Append(" <td width=20>" & formOwnedVouchersID & "</td>")
                sb.Append("  <td align=center>" & formOwnedVoucherDate.ToString("dd-MMM-yyyy") & "</td>")
                sb.Append(" <td align=right " & formatnumber(formOwnedVouchersID, 2, , TriState.False, TriState.False))
                sb.Append(" </td>")
                sb.Append("</tr>")
            End If
            ' A second query runs for each row. It sums the CST-ledger amounts of vouchers whose
            ' RefNo text equals this row's voucher ID, and the loop checks the ledger again before
            ' adding.
            sql = VouchersData.SelectQuery & VouchersData.JoinQuery & " where tblTwosidedData.LedgerID=" & CSTLedgerID
            sql &= " and tblVouchers.RefNo='" & rowVouchersID & "'"
            Dim cstReader As System.Data.SqlClient.SqlDataReader = GetRecordsDR(sql, "tblVouchers.VouchersID")
            Dim furtherCstAmount As Double = 0.0
            While cstReader.Read()
                If cstReader.Item("LedgerId") = CSTLedgerID Then
                    furtherCstAmount += CType(cstReader.Item("Amount"), Double)
                End If
            End While
            If isFormOwned Then
                sb.Append("<tr><td>Further CST</td><td width=20>" & formOwnedVouchersID & "</td><td align=center>" & formOwnedVoucherDate.ToString("dd-MMM-yyyy") & "</td><td align=right>" & furtherCstAmount.ToString("0,0.00"))
                sb.Append("</td></tr>")
            End If

            sb.Append("</table>" & vbCrLf)
            sb.Append("</td>")

            sb.Append("<td align=""right"">")
            sb.Append("</td>")
            sb.Append("</tr>")
        End While
        sb.Append("</table>")

        Return sb

    End Function

End Class

''' <summary>
''' Holds named identifier texts in braced GUID form. Because they are Const, their values are
''' compiled into any code that uses them.
''' </summary>
<Serializable()> Public Class UniqueID

    Public Sub New()
    End Sub
    Public Const DueReceivablesOrPayablesToday As String = "{374c2cb6-65b8-452b-ac48-ba3567d7f179}"
    Public Const AllDueReceivablesOrPayables As String = "{a070a921-259b-4e02-ad42-8155aecf69f7}"
    Public Const DuePurchaseSalesOrderToday As String = "{020cf8e2-809e-4bd2-ab0a-1372a7e2dc44}"
    Public Const ReOrderStatus As String = "{dd97ed8e-7136-4f33-8303-1265880f6db7}"
    Public Const DueMemorizedDocuments As String = "{cf148d55-4c64-44c8-99be-6ffca13810c5}"

End Class
