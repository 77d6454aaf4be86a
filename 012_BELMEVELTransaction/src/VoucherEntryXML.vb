' Builds export text for vouchers read from the database. Each CreateXML overload settles which
' voucher IDs to export (one ID, one voucher type in a date range, a date range alone, or IDs from
' a list), loads each into a fresh Voucher through GetVoucher, appends its GetXML output and hands
' the joined text to GetFullXML for a leading newline and padding. GetVoucher fills the master
' fields via SetVoucherObject, copies the accounting allocations and, for sales, purchase and job
' work vouchers, attaches an invoice with delivery notes and order lists. Overloads taking dates
' also store them in GUIFromDate and GUIToDate.
Imports DRADEREL
Imports System.Text
Imports BELMEVEL.DAL.VoucherEntryDao
Imports BELMEVEL.BL
Imports BELMEVEL.Common

Public Module VoucherEntryXML

    ''' <summary>
    ''' The Voucher is returned even when GetVoucher exits early, in which case its fields other
    ''' than the ID keep their defaults.
    ''' </summary>
    Public Function GetVoucherObject(ByVal vouchersID As Integer) As Voucher
        Dim v As New Voucher
        GetVoucher(vouchersID, v)
        Return v
    End Function

    ''' <summary>
    ''' An ID that GetVoucher cannot find still yields output, built from a Voucher that carries
    ''' only that ID.
    ''' </summary>
    Public Function CreateXML(ByVal vouchersID As Integer) As String
        Dim v As New Voucher
        GetVoucher(vouchersID, v)
        Return GetFullXML(v.GetXML)
    End Function

    Public Function CreateXML(ByVal abbr As String) As String
        ' The single-argument Date constructor takes ticks, so PLFYBegin is read as a tick count;
        ' the range then runs up to the current moment.
        GUIFromDate = New Date(PLFYBegin)
        GUIToDate = Date.Now
        Return CreateXML(abbr, GUIFromDate, GUIToDate)
    End Function

    ''' <summary>
    ''' The abbreviation is turned into a voucher type first, and only that type's ID filters the
    ''' list; each listed voucher then costs its own GetVoucher call with its own set of queries.
    ''' </summary>
    Public Function CreateXML(ByVal abbr As String, ByVal startDate As Date, ByVal endDate As Date) As String
        GUIFromDate = startDate
        GUIToDate = endDate

        Dim type As VoucherTypeDetails = VoucherTypeBL.GetVoucherTypeDetails(abbr)

        Dim vouchersList As Integer() = VoucherDAO.GetVouchersList(type.ID, startDate, endDate)

        Dim v As Voucher
        Dim x As New System.Text.StringBuilder

        ' Fragments are concatenated with no separator or enclosing element; with no vouchers the
        ' result is just the newline and padding.
        For Each voucherID As Integer In vouchersList
            v = New Voucher
            GetVoucher(voucherID, v)
            x.Append(v.GetXML)
        Next

        Return GetFullXML(x.ToString)

    End Function

    Public Function CreateXML(ByVal startDate As Date, ByVal endDate As Date) As String
        GUIFromDate = startDate
        GUIToDate = endDate

        ' Same flow as the type-filtered overload, but the list is asked for with the dates only.
        Dim vouchersList As Integer() = VoucherDAO.GetVouchersList(startDate, endDate)

        Dim v As Voucher
        Dim x As New System.Text.StringBuilder

        For Each voucherID As Integer In vouchersList
            v = New Voucher
            GetVoucher(voucherID, v)
            x.Append(v.GetXML)
        Next

        Return GetFullXML(x.ToString)

    End Function

    Public Function CreateXML(ByVal list As System.Collections.IList) As String
        Dim v As Voucher
        Dim x As New System.Text.StringBuilder

        ' List items become voucher IDs through PopulateBELMEVELMessageQueuetoIntegerArray; unlike
        ' the date overloads, GUIFromDate and GUIToDate are left untouched.
        Dim vouchersList As Integer() = PopulateBELMEVELMessageQueuetoIntegerArray(list)

        For Each voucherID As Integer In vouchersList
            v = New Voucher
            GetVoucher(voucherID, v)
            x.Append(v.GetXML)
        Next

        Return GetFullXML(x.ToString)

    End Function

    Private Function GetInventoryAllocationsForVoucher(ByVal iLedgerID As Integer, ByVal iVoucherID As Integer) As InventoryAllocations
        Dim Inv As New InventoryAllocations
        Return (Inv.GetInventory(iLedgerID, iVoucherID))
    End Function

    Private Function CheckNullStr(ByVal s As Object) As String
        ' DBNull and Nothing both give String.Empty; anything else goes through CStr, which throws
        ' InvalidCastException for values it cannot convert.
        If s Is DBNull.Value OrElse s Is Nothing Then
            Return String.Empty
        Else
            Return CStr(s)
        End If
    End Function

    Private Function GetFullXML(ByVal xml As String) As String
        Dim x As New System.Text.StringBuilder
        ' 0 To 541 appends 542 spaces; the output is a newline, those spaces, then the XML, so an
        ' empty fragment still gives 542 spaces after the newline.
        For xmlCount As Integer = 0 To 541
            x.Append(" ")
        Next
        x.Append(xml)
        Return System.Environment.NewLine & x.ToString
    End Function

    ''' <summary>
    ''' Get GeneralVoucher Instance
    ''' </summary>
    ''' <param name="VouchNo"></param>
    ''' <param name="Abbr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetVoucherDetailsXML(ByVal VouchNo As Integer, ByVal Abbr As String) As GeneralVoucher
        Dim Voucher As New GeneralVoucher

        'Get Master Details
        Dim r As Reader = VoucherDAO.GetVouchersDetails(VouchNo, Abbr)

        Dim dr As IDataReader = r.Rd

        'Set Master Details
        If dr.Read Then
            ' Master columns are read by position (0 number, 1 ID, 2 narration), each skipped when
            ' null so the GeneralVoucher default stands; only the first row is used.
            If Not r.IsDBNull(0) Then Voucher.Number = r.GetInt32(0)
            If Not r.IsDBNull(1) Then Voucher.ID = r.GetInt32(1)
            If Not r.IsDBNull(2) Then Voucher.Narration = r.GetString(2)
        End If

        ' The reader is disposed before the allocation query, so the master reader is no longer
        ' open when AccountsAllocationDao runs.
        r.Dispose()

        'Get Accounts Allocation Details
        Dim dtAcAllocList As DataTable = AccountsAllocationDao.GetAccountsAllocation(VouchNo)
        If dtAcAllocList IsNot Nothing AndAlso dtAcAllocList.Rows.Count > 0 Then
            Dim dRow As DataRow
            Dim dblCrAmt As Double = 0
            ' Two passes put debit rows (CreditAmount zero) before credit rows (DebitAmount zero)
            ' whatever the table order; a row with both amounts zero is added in both passes, and
            ' a row with both nonzero in neither.
            For Each dRow In dtAcAllocList.Rows
                If dRow("CreditAmount") = 0 Then
                    Voucher.AllLedgers.Ledgers.Add(New AllocatedLedger(CStr(dRow("LedgerName")), CStr(dRow("CreditAmount")), CStr(dRow("DebitAmount"))))
                    ' Only the first nonzero DebitAmount is kept; debit rows of 0, 500 and 300
                    ' leave dblCrAmt at 500.
                    If dblCrAmt = 0 Then dblCrAmt = CDbl(dRow("DebitAmount"))
                End If
            Next
            For Each dRow In dtAcAllocList.Rows
                If dRow("DebitAmount") = 0 Then
                    Voucher.AllLedgers.Ledgers.Add(New AllocatedLedger(CStr(dRow("LedgerName")), CStr(dRow("CreditAmount")), CStr(dRow("DebitAmount"))))
                End If
            Next
            ' With fewer than two rows TotalDebitAmount keeps its default; a 500 debit row and a
            ' 500 credit row give "500" through CStr of the Double.
            If dtAcAllocList.Rows.Count >= 2 Then Voucher.TotalDebitAmount = CStr(dblCrAmt)
        End If

        Return Voucher

    End Function

    ''' <summary>
    ''' Get InvoiceDelNotes Instance. If no records, return null.
    ''' </summary>
    ''' <param name="vouchersID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetXMLforDNote(ByVal vouchersID As Integer) As InvoiceDelNotes
        Dim s As New Common.SQL
        Try
            ' Returning from inside Try still runs Finally, so the Common.SQL helper is disposed
            ' after GetDelNote has built its result.
            Return s.GetDelNote("*", "vouchers.VouchersID = " & vouchersID)
        Finally
            s.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Get InvoiceOrderLists Instance. If no records, return null.
    ''' </summary>
    ''' <param name="vouchersID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetXMLforOrder(ByVal vouchersID As Integer) As InvoiceOrderLists
        Dim s As New Common.SQL
        Try
            ' Same dispose-after-return pattern as GetXMLforDNote, querying order lists instead.
            Return s.GetOrderList("*", "vouchers.vouchersID = " & vouchersID)
        Finally
            s.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Get Invoice Voucher Object - Retrieves both parent-child record and returns an invoice object
    ''' </summary>
    ''' <param name="mVoucherID"></param>
    ''' <param name="Abbr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetVouchersDetailsInvoiceMode(ByVal mVoucherID As Integer, ByVal Abbr As String) As InvoiceVoucher
        Dim invoice As New InvoiceVoucher

        'Get Master Details
        Dim r As Reader = VoucherDAO.GetVouchersDetails(mVoucherID, Abbr)
        Dim dr As IDataReader = r.Rd

        'Set Master Details
        If dr.Read Then
            ' Read by the same column positions as GetVoucherDetailsXML, first row only, nulls
            ' leaving defaults.
            If Not r.IsDBNull(0) Then invoice.Number = r.GetInt32(0)
            If Not r.IsDBNull(1) Then invoice.ID = r.GetInt32(1)
            If Not r.IsDBNull(2) Then invoice.Narration = r.GetString(2)
        End If
        ' The reader is released before the child lookups; delivery notes and order lists then
        ' each open and dispose their own Common.SQL helper.
        r.Dispose()

        'Get Items Invoiced List for the voucher

        invoice.DelNotes = GetXMLforDNote(mVoucherID)
        invoice.OrderLists = GetXMLforOrder(mVoucherID)
        Return invoice

    End Function

    ''' <summary>
    ''' Get Party Details for a Voucher 
    ''' </summary>
    ''' <param name="voucherID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetPartyDetailsVoucher(ByVal voucherID As Integer) As GeneralVoucher
        ' The core interface supplies the extra ledger columns below, each fetched by its own
        ' GetRowValueByID call keyed on LedgerID.
        Dim coreInterface As TPPIAPI.CoreInterface = Common.Modules.GetBELMEVELInterface
        Dim dtParty As DataTable = BL.PartyBL.GetPartyDetailsVoucher(voucherID)
        Dim party As New BELMEVEL.Common.PartyDetails
        Dim Voucher1 As New GeneralVoucher

        ' Only the first party row is used; a Nothing or empty table gives Nothing rather than an
        ' empty voucher.
        If dtParty IsNot Nothing AndAlso dtParty.Rows.Count > 0 Then
            With dtParty.Rows(0)
                Voucher1.ID = CStr(.Item("VouchersID"))
                ' Seven values, ApplicableFromDate through SwiftCode, are looked up in the ledgers
                ' table; the rest come from the party row, where CStr throws InvalidCastException
                ' on any DBNull column.
                Voucher1.PartyDetails = party.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("ledgers", "ApplicableFromDate", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "DunsNo", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "ITPan", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "IncomeTaxSubDesig", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "BankAccName", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "IFSCode", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "SwiftCode", CInt(.Item("LedgerID"))), CStr(.Item("MailingName")), CStr(.Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("MobileNo")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With

            Return Voucher1
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Get Party Details for Invoice Voucher 
    ''' </summary>
    ''' <param name="voucherID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetPartyDetailsInvoice(ByVal voucherID As Integer) As InvoiceVoucher
        Dim coreInterface As TPPIAPI.CoreInterface = Common.Modules.GetBELMEVELInterface
        Dim dtParty As DataTable = BL.PartyBL.GetPartyDetailsInvoice(voucherID)
        Dim Voucher1 As New InvoiceVoucher
        ' The party record fetched by voucher ID decides the whole result: when it is Nothing the
        ' method returns Nothing without reading either table.
        Dim invPartyDetails As PartyDetails = PartyBL.GetPartyDetails(voucherID)

        Dim ex As New Extension
        Dim dtAddress As DataTable = ex.GetSalesPartyDetailsFromVouchers(voucherID)
        ' Past this check both dtParty and dtAddress must hold a row, since Rows(0) is read from
        ' each without a count check.
        If invPartyDetails IsNot Nothing Then
            With dtParty.Rows(0)
                Voucher1.ID = CStr(.Item("VouchersID"))
                ' Lookups here use the parties table keyed on PartyID, and the address is taken
                ' from dtAddress rather than the party row.
                Voucher1.PartyDetails = invPartyDetails.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("parties", "ApplicableFromDate", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "DunsNo", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "ITPan", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IncomeTaxSubDesig", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "BankAccName", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IFSCode", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "SwiftCode", CInt(.Item("PartyID"))), CStr(.Item("MailingName")), CStr(dtAddress.Rows(0).Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("MobileNo")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With

            With dtAddress.Rows(0)
                Dim mPartyDetails As PartyDetails = PartyBL.GetPartyDetails(CInt(.Item("PartyID")))
                ' The consignee gets its own PartyDetails, fetched by the address row's PartyID;
                ' AddressType fills the argument slot that MailingName fills for the buyer.
                Voucher1.ConsignedTo = mPartyDetails.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("parties", "ApplicableFromDate", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "DunsNo", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "ITPan", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IncomeTaxSubDesig", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "BankAccName", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IFSCode", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "SwiftCode", CInt(.Item("PartyID"))), CStr(.Item("AddressType")), CStr(.Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("Mobileno")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With
            Return Voucher1
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Get TDS Deduction Voucher Object - Retrieves both parent-child record and returns an Tds object
    ''' </summary>
    ''' <param name="mVoucherID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetTDSDeductions(ByVal mVoucherID As String) As TDSDeductions
        Dim tds As New TDSDeductions

        ' mVoucherID goes through CInt twice, as the key and inside the WHERE text; a non-numeric
        ' string throws InvalidCastException before any query runs.
        Dim r As Reader = VoucherDAO.GetTDSDetails(CInt(mVoucherID), "TDSDeductions", "WHERE VouchersID = " & CInt(mVoucherID))
        Dim dr As IDataReader = r.Rd

        'Set Master Details
        If dr.Read Then
            ' TDS columns are read by position: nature of payment, shortfall, rate, taxable
            ' amount; null columns leave the TDSDeductions defaults.
            If Not r.IsDBNull_TDS(0) Then tds.NatureOfPayment = r.GetString_TDS(0)
            If Not r.IsDBNull_TDS(1) Then tds.Shortfall = r.GetDouble_TDS(1)
            If Not r.IsDBNull_TDS(2) Then tds.TDSRate = r.GetDouble_TDS(2)
            If Not r.IsDBNull_TDS(3) Then tds.AmountSubjectToTax = r.GetDouble_TDS(3)
        End If

        r.Dispose()
        Return tds
    End Function

    ''' <summary>
    ''' Get Accounting Allocation List
    ''' </summary>
    ''' <param name="mVoucherID"></param>
    ''' <param name="TagName"></param>
    ''' <param name="Abbr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetAccountingAllocationList(ByVal mVoucherID As String, ByVal TagName As String, Optional ByVal Abbr As String = "") As AccountingAllocations
        Dim accountingallocations As New AccountingAllocations
        Return (accountingallocations.InitializeAccountingAllocations(CInt(mVoucherID), TagName, Abbr))
    End Function
#Region "Get Voucher Method"

    Public Sub GetVoucher(ByVal voucherID As Integer, ByVal v As Voucher)
        Dim s As New Common.SQL
        ' The ID reaches s.GetVoucher only through v, so it must be set before that call.
        v.ID = voucherID
        Dim voucherReader As Reader = s.GetVoucher("*", v)
        ' No reader means v comes back with only its ID set.
        If voucherReader Is Nothing Then
            ' This exit comes before the Try, so s is disposed here; the Finally below covers
            ' every later path.
            s.Dispose()
            Exit Sub
        End If
        Try

            SetVoucherObject(voucherReader, v)

            Dim alist As AccountingAllocations = s.GetAccountingAllocationsAsList(CInt(v.ID))
            ' Only the Allocation list is copied onto v.AcList; the fetched AccountingAllocations
            ' object itself is dropped.
            v.AcList.Allocation = alist.Allocation
            ' Only these four type names get an invoice, both job work types through GetJobWork;
            ' any other VchType leaves v.Invoice as SetVoucherObject left it.
            Select Case v.VchType
                Case Is = "Sales"
                    v.Invoice = s.GetSales(v)
                    ' Delivery notes and order lists are filtered with the invoice's
                    ' VoucherTypeName, so each branch must load the invoice first.
                    v.Invoice.DelNotes = s.GetDelNote("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                    v.Invoice.OrderLists = s.GetOrderList("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                Case Is = "Purchase"
                    v.Invoice = s.GetPurchase(v)
                    v.Invoice.DelNotes = s.GetDelNote("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                    v.Invoice.OrderLists = s.GetOrderList("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                Case Is = "Job Work In"
                    v.Invoice = s.GetJobWork(v)
                    v.Invoice.DelNotes = s.GetDelNote("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                    v.Invoice.OrderLists = s.GetOrderList("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                Case Is = "Job Work Out"
                    v.Invoice = s.GetJobWork(v)
                    v.Invoice.DelNotes = s.GetDelNote("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
                    v.Invoice.OrderLists = s.GetOrderList("", "VouchersID = " & v.ID, v.Invoice.VoucherTypeName)
            End Select

        Catch ex As Exception
            ' Throw ex passes on the same exception but restarts its stack trace here.
            Throw ex
        Finally
            s.Dispose()
        End Try
    End Sub
#End Region
End Module
