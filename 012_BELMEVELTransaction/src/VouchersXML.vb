' Exports vouchers as text along the same path as the VoucherEntryXML module: each CreateXML
' overload picks voucher IDs, loads every one into a new DRADEREL.Voucher through GetVoucher,
' appends its GetXML output and pads the joined text with GetFullXML. GetVoucher fills the voucher
' in place from the master row, then adds accounting allocations and, for sales, purchase and job
' work types, an invoice with delivery notes and order lists. The five-argument CreateXML also
' drops a voucher dated before StartDate. Overloads taking dates record them in GUIFromDate and
' GUIToDate.
Imports BELMEVEL.DAL.VoucherEntryDao
Imports BELMEVEL.BL
Imports BELMEVEL.Common

''' <summary>
''' Instance counterpart of the VoucherEntryXML module, built on DRADEREL types. VouchersDate holds the
''' date of the last voucher loaded by GetVoucherObject or the five-argument CreateXML.
''' </summary>
Public Class VouchersXML
    Dim VouchersDate As DateTime

    Public Function CreateXML(ByVal vouchersID As Integer, ByVal cnt As Integer, ByVal TaxClassificationID As Integer, ByVal ClaimableID As Integer, ByVal StartDate As Date) As String
        Dim v As New DRADEREL.Voucher
        GetVoucher(vouchersID, v, TaxClassificationID, ClaimableID)
        ' VouchersDate is updated before the check, so a skipped voucher still becomes the last
        ' date seen; the skip returns an empty string with no newline or padding.
        VouchersDate = v.Date
        If VouchersDate < StartDate Then Return ""
        Return GetFullXML(v.GetXML)
    End Function

    ''' <summary>
    ''' Unlike CreateXML this returns the filled voucher itself; when GetVoucher finds no row the
    ''' voucher carries only its ID.
    ''' </summary>
    Public Function GetVoucherObject(ByVal vouchersID As Integer, Optional ByVal TaxClassificationID As Integer = 0, Optional ByVal ClaimableID As Integer = 0, Optional ByVal VDate As Date = Nothing) As DRADEREL.Voucher
        Dim v As New DRADEREL.Voucher
        GetVoucher(vouchersID, v, TaxClassificationID, ClaimableID)
        VouchersDate = v.Date
        Return v
    End Function

    ''' <summary>
    ''' This overload loads with the default tax arguments and leaves VouchersDate untouched.
    ''' </summary>
    Public Function CreateXML(ByVal vouchersID As Integer) As String
        Dim v As New DRADEREL.Voucher
        GetVoucher(vouchersID, v)
        Return GetFullXML(v.GetXML)
    End Function

    Public Function CreateXML(ByVal abbr As String) As String
        ' The single-argument Date constructor takes ticks, so PLFYBegin is read as a tick count
        ' and the range runs up to the current moment.
        GUIFromDate = New Date(PLFYBegin)
        GUIToDate = Date.Now
        Return CreateXML(abbr, GUIFromDate, GUIToDate)
    End Function

    ''' <summary>
    ''' The Try/Finally guarantees only the disposal of s; an exception from loading any voucher
    ''' still reaches the caller after that.
    ''' </summary>
    Public Function CreateXML(ByVal abbr As String, ByVal startDate As Date, ByVal endDate As Date) As String
        GUIFromDate = startDate
        GUIToDate = endDate

        Dim s As New Common.SQL
        ' The abbreviation selects a voucher type whose ID filters the list; each listed voucher
        ' is then loaded by its own GetVoucher call.
        Dim type As VoucherTypeDetails = VoucherTypeBL.GetVoucherTypeDetails(abbr)

        Dim vouchersList As Integer() = VoucherDAO.GetVouchersList(type.ID, startDate, endDate)

        Dim v As DRADEREL.Voucher
        Dim x As New System.Text.StringBuilder

        Try
            For Each voucherID As Integer In vouchersList
                v = New DRADEREL.Voucher
                GetVoucher(voucherID, v)
                ' Fragments are appended back to back, with no separator or wrapping element.
                x.Append(v.GetXML)
            Next
        Finally
            s.Dispose()
        End Try
        Return GetFullXML(x.ToString)

    End Function

    Public Function CreateXML(ByVal startDate As Date, ByVal endDate As Date) As String
        GUIFromDate = startDate
        GUIToDate = endDate

        Dim s As New Common.SQL

        ' No type filter here; the list comes from the dates alone.
        Dim vouchersList As Integer() = VoucherDAO.GetVouchersList(startDate, endDate)

        Dim v As DRADEREL.Voucher
        Dim x As New System.Text.StringBuilder

        For Each voucherID As Integer In vouchersList
            v = New DRADEREL.Voucher
            GetVoucher(voucherID, v)
            x.Append(v.GetXML)
        Next

        s.Dispose()
        Return GetFullXML(x.ToString)

    End Function

    Public Function CreateXML(ByVal list As System.Collections.IList) As String
        Dim s As New Common.SQL
        Dim v As DRADEREL.Voucher
        Dim x As New System.Text.StringBuilder

        ' List items become voucher IDs through PopulateBELMEVELMessageQueuetoIntegerArray; this
        ' overload records no dates.
        Dim vouchersList As Integer() = PopulateBELMEVELMessageQueuetoIntegerArray(list)

        For Each voucherID As Integer In vouchersList
            v = New DRADEREL.Voucher
            GetVoucher(voucherID, v)
            x.Append(v.GetXML)
        Next

        s.Dispose()
        Return GetFullXML(x.ToString)

    End Function

    Private Function GetInventoryAllocationsForVoucher(ByVal iLedgerID As Integer, ByVal iVoucherID As Integer) As DRADEREL.InventoryAllocations
        Dim Inv As New DRADEREL.InventoryAllocations
        Return (Inv.GetInventory(iLedgerID, iVoucherID))
    End Function

    Private Function CheckNullStr(ByVal s As Object) As String
        ' DBNull and Nothing map to String.Empty; other values go through CStr, which throws
        ' InvalidCastException if the value cannot become a string.
        If s Is DBNull.Value OrElse s Is Nothing Then
            Return String.Empty
        Else
            Return CStr(s)
        End If
    End Function

    Private Function GetFullXML(ByVal xml As String) As String
        Dim x As New System.Text.StringBuilder
        ' 0 To 541 is 542 spaces, written after one newline and before the XML, so even an empty
        ' fragment yields that prefix.
        For xmlCount As Integer = 0 To 541
            x.Append(" ")
        Next
        x.Append(xml)
        Return System.Environment.NewLine & x.ToString
    End Function

    Private Function GetVoucherDetailsXML(ByVal VouchNo As Integer, ByVal Abbr As String, Optional ByVal TaxClassificationID As Integer = 0, Optional ByVal ClaimableID As Integer = 0) As DRADEREL.GeneralVoucher
        Dim Voucher As New DRADEREL.GeneralVoucher
        Dim r As Reader = VoucherDAO.GetVouchersDetails(VouchNo, Abbr)
        Dim dr As IDataReader = r.Rd

        ' Only the first master row is read, by column position (0 number, 1 ID, 2 narration);
        ' null columns leave defaults, and no ledger allocations are attached here.
        If dr.Read Then
            If Not r.IsDBNull(0) Then Voucher.Number = r.GetInt32(0)
            If Not r.IsDBNull(1) Then Voucher.ID = r.GetInt32(1)
            If Not r.IsDBNull(2) Then Voucher.Narration = r.GetString(2)
        End If
        r.Dispose()
        Return Voucher
    End Function

    Public Function GetXMLforDNote(ByVal vouchersID As Integer) As DRADEREL.InvoiceDelNotes
        Dim s As New Common.SQL
        Try
            ' Finally runs after the Return, so the helper is disposed once GetDelNote has
            ' produced its result; the order list lookup below follows the same pattern.
            Return s.GetDelNote("*", "vouchers.VouchersID = " & vouchersID)
        Finally
            s.Dispose()
        End Try
    End Function
    Public Function GetXMLforOrder(ByVal vouchersID As Integer) As DRADEREL.InvoiceOrderLists
        Dim s As New Common.SQL
        Try
            Return s.GetOrderList("*", "vouchers.vouchersID = " & vouchersID)
        Finally
            s.Dispose()
        End Try
    End Function
    Private Function GetVouchersDetailsInvoiceMode(ByVal mVoucherID As Integer, ByVal Abbr As String, Optional ByVal TaxClassificationID As Integer = 0, Optional ByVal ClaimableID As Integer = 0) As DRADEREL.InvoiceVoucher
        Dim invoice As New DRADEREL.InvoiceVoucher
        Dim r As Reader = VoucherDAO.GetVouchersDetails(mVoucherID, Abbr)
        Dim dr As IDataReader = r.Rd

        ' Same positional read as GetVoucherDetailsXML, filling an InvoiceVoucher instead.
        If dr.Read Then
            If Not r.IsDBNull(0) Then invoice.Number = r.GetInt32(0)
            If Not r.IsDBNull(1) Then invoice.ID = r.GetInt32(1)
            If Not r.IsDBNull(2) Then invoice.Narration = r.GetString(2)
        End If
        ' The master reader is closed before the child lookups, each of which opens and disposes
        ' its own Common.SQL helper.
        r.Dispose()
        invoice.DelNotes = GetXMLforDNote(mVoucherID)
        invoice.OrderLists = GetXMLforOrder(mVoucherID)
        Return invoice

    End Function
    Private Function GetPartyDetailsVoucher(ByVal voucherID As Integer) As DRADEREL.GeneralVoucher
        Dim coreInterface As TPPIAPI.CoreInterface = Common.Modules.GetBELMEVELInterface
        Dim dtParty As DataTable = BL.PartyBL.GetPartyDetailsVoucher(voucherID)
        Dim voucher As New BELMEVEL.Common.PartyDetails
        Dim Voucher1 As New DRADEREL.GeneralVoucher

        ' A Nothing or empty table gives Nothing; otherwise only the first row is used.
        If dtParty IsNot Nothing AndAlso dtParty.Rows.Count > 0 Then
            With dtParty.Rows(0)
                Voucher1.ID = CStr(.Item("VouchersID"))
                ' Seven values, ApplicableFromDate through SwiftCode, each cost a GetRowValueByID
                ' call on ledgers keyed by LedgerID; the other arguments come from the row, where
                ' CStr throws InvalidCastException on DBNull.
                Voucher1.PartyDetails = voucher.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("ledgers", "ApplicableFromDate", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "DunsNo", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "ITPan", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "IncomeTaxSubDesig", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "BankAccName", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "IFSCode", CInt(.Item("LedgerID"))), coreInterface.DB.GetRowValueByID("ledgers", "SwiftCode", CInt(.Item("LedgerID"))), CStr(.Item("MailingName")), CStr(.Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("MobileNo")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With

            Return Voucher1
        End If

        Return Nothing

    End Function
    Private Function GetPartyDetailsInvoice(ByVal voucherID As Integer) As DRADEREL.InvoiceVoucher
        Dim coreInterface As TPPIAPI.CoreInterface = Common.Modules.GetBELMEVELInterface
        Dim dtParty As DataTable = BL.PartyBL.GetPartyDetailsInvoice(voucherID)
        Dim Voucher1 As New DRADEREL.InvoiceVoucher
        Dim invPartyDetails As Common.PartyDetails = BL.PartyBL.GetPartyDetails(voucherID)
        Dim ex As New Common.Extension
        Dim dtAddress As DataTable = ex.GetSalesPartyDetailsFromVouchers(voucherID)
        ' Only invPartyDetails decides the outcome: when it is Nothing the result is Nothing; when
        ' it is set, dtParty and dtAddress must each have a row, since Rows(0) is read without a
        ' count check.
        If invPartyDetails IsNot Nothing Then
            With dtParty.Rows(0)
                Voucher1.ID = CStr(.Item("VouchersID"))
                ' Values come from the parties table keyed by PartyID, and the address from
                ' dtAddress instead of the party row.
                Voucher1.PartyDetails = invPartyDetails.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("parties", "ApplicableFromDate", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "DunsNo", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "ITPan", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IncomeTaxSubDesig", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "BankAccName", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IFSCode", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "SwiftCode", CInt(.Item("PartyID"))), CStr(.Item("MailingName")), CStr(dtAddress.Rows(0).Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("MobileNo")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With

            With dtAddress.Rows(0)
                Dim mPartyDetails As Common.PartyDetails = BL.PartyBL.GetPartyDetails(CInt(.Item("PartyID")))
                ' ConsignedTo uses a separate PartyDetails fetched by the address row's PartyID,
                ' with AddressType in the argument slot MailingName takes for the buyer.
                Voucher1.ConsignedTo = mPartyDetails.PartyDetailsToString(CStr(.Item("LedgerName")), CStr(.Item("UserName")), CStr(.Item("Password")), coreInterface.DB.GetRowValueByID("parties", "ApplicableFromDate", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "DunsNo", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "ITPan", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IncomeTaxSubDesig", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "BankAccName", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "IFSCode", CInt(.Item("PartyID"))), coreInterface.DB.GetRowValueByID("parties", "SwiftCode", CInt(.Item("PartyID"))), CStr(.Item("AddressType")), CStr(.Item("Address")), CStr(.Item("CountryName")), CStr(.Item("StateName")), CStr(.Item("PINCode")), CStr(.Item("EMail")), CStr(.Item("PhoneNo")), CStr(.Item("Mobileno")), CStr(.Item("FaxNo")), CStr(.Item("website")), CStr(.Item("ContactPerson")), CStr(.Item("SalesTaxNumber")), CStr(.Item("ExciseRegistrationNumber")), CStr(.Item("ServiceTaxRegistrationNumber")), CStr(.Item("TinNumber")), CStr(.Item("CstNumber")))
            End With
            Return Voucher1
        End If
        Return Nothing
    End Function
    Private Function GetTDSDeductions(ByVal mVoucherID As String) As DRADEREL.TDSDeductions
        Dim tds As New DRADEREL.TDSDeductions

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
    Private Function GetAccountingAllocationList(ByVal mVoucherID As String, ByVal TagName As String, Optional ByVal Abbr As String = "", Optional ByVal TaxClassificationID As Integer = 0) As DRADEREL.AccountingAllocations
        Dim accountingallocations As New DRADEREL.AccountingAllocations
        Return (accountingallocations.InitializeAccountingAllocations(CInt(mVoucherID), TagName, Abbr))
    End Function

#Region "Get Voucher Method"

    'Get a Voucher as DRADEREL Object
    Public Sub GetVoucher(ByVal voucherID As Integer, ByVal v As DRADEREL.Voucher, Optional ByVal TaxClassificationID As Integer = 0, Optional ByVal ClaimableID As Integer = 0)
        ' One Common.SQL helper serves every query for this voucher: master row, allocations and
        ' invoice parts.
        Dim s As New Common.SQL
        ' s.GetVoucher gets the key only through v, so the ID has to be set first.
        v.ID = voucherID
        Dim voucher As Reader = s.GetVoucher("*", v)
        ' No reader means v is returned with only its ID set.
        If voucher Is Nothing Then
            ' Disposed here because this exit precedes the Try whose Finally handles the other
            ' paths.
            s.Dispose()
            Exit Sub
        End If
        Try

            SetVoucherObject(voucher, v)

            Dim alist As DRADEREL.AccountingAllocations = s.GetAccountingAllocationsAsList(CInt(v.ID))
            ' Just the Allocation list is moved onto v.AcList.
            v.AcList.Allocation = alist.Allocation
            ' Four type names get an invoice, the two job work types both through GetJobWork; any
            ' other type leaves v.Invoice untouched by this method.
            Select Case v.VchType
                Case Is = "Sales"
                    v.Invoice = s.GetSales(v)
                    ' Child lists are filtered by the freshly loaded invoice's VoucherTypeName, so
                    ' each branch must fetch the invoice first.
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
            ' Rethrowing with Throw ex keeps the exception but restarts its stack trace at this
            ' line.
            Throw ex
        Finally
            s.Dispose()
        End Try
    End Sub
#End Region
End Class
