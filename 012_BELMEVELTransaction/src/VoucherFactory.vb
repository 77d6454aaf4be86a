' Turns a voucher type abbreviation into the data provider behind a voucher-entry grid. The
' factory picks one provider class per abbreviation. Each provider answers which ledgers the
' ledger combos list for a Dr or Cr side, whether the first entry is Dr, and on which row data
' starts. Payment and receipt take their lists from the base class, which selects ledgers by group
' name through a placeholder query. In both, the second combo reuses the first, so both rows offer
' the same list for a given side.
Imports UtilityLibrary
Imports DRADEREL

Friend Class VoucherFactory

    Private msVoucherTypeAbbr As String

    Public Sub New(ByVal sVoucherTypeAbbr As String)
        msVoucherTypeAbbr = sVoucherTypeAbbr
    End Sub

    Public Function CreateDataProvider() As IVoucherDataProvider
        ' Any abbreviation not listed falls to VoucherJournal, the only provider that receives the
        ' abbreviation itself; each call builds a fresh provider, so two callers never share one.
        Select Case msVoucherTypeAbbr
            Case Global.BELMEVEL.VoucherType.Abbr.Payment : Return New VoucherPayment
            Case Global.BELMEVEL.VoucherType.Abbr.Receipt : Return New VoucherReceipt
            Case Global.BELMEVEL.VoucherType.Abbr.Contra : Return New VoucherContra
            Case Global.BELMEVEL.VoucherType.Abbr.Sales : Return New VoucherSales
            Case Global.BELMEVEL.VoucherType.Abbr.Purchase : Return New VoucherPurchase
            Case Global.BELMEVEL.VoucherType.Abbr.Credit_Note : Return New VoucherCreditNote
            Case Global.BELMEVEL.VoucherType.Abbr.Debit_Note : Return New VoucherDebitNote
            Case Global.BELMEVEL.VoucherType.Abbr.Memorandum : Return New VoucherMemo
            Case Else : Return New VoucherJournal(msVoucherTypeAbbr)
        End Select
    End Function

End Class

''' <summary>
''' Base for the concrete providers, holding the group lists and query helpers they reuse; it
''' implements no interface itself, so each subclass implements IVoucherDataProvider on its own.
''' </summary>
Friend MustInherit Class BaseVoucherDataProvider

    Protected Enum ColorList
        White
        Yellow
        Green
        Blue
    End Enum

    Protected Cache As BELMEVEL.Cache.CacheManager

    Protected bIsSingleEntryMode As Boolean

    ''' <summary>Every ledger (a memo's and a journal's entry list them all).</summary>
    Protected Const LedgerListQuery As String = "SELECT ID, Name FROM LEDGER ORDER BY Name"

    ''' <summary>The groups of cash and bank ledgers (a payment's and a receipt's account, a contra's both sides).</summary>
    Protected Shared ReadOnly CashBankGroups As String() = {"Cash-in-hand", "Bank Accounts", "Bank OD A/c"}
    ''' <summary>The groups of a sales voucher's (and a credit note's) sales and tax ledgers.</summary>
    Protected Shared ReadOnly SalesGroups As String() = {"Sales Accounts", "Duties & Taxes"}
    ''' <summary>The groups of a purchase voucher's (and a debit note's) purchase and tax ledgers.</summary>
    Protected Shared ReadOnly PurchaseGroups As String() = {"Purchase Accounts", "Duties & Taxes"}

    ''' <summary>The ledgers (ID, Name) under the groups named or their sub-groups; with others, every other ledger.</summary>
    Protected Function GetLedgers(ByVal others As Boolean, ByVal groups As String()) As DataTable
        ' Builds one placeholder per group by index, so CashBankGroups gives "@p0, @p1, @p2". Only
        ' placeholders enter the SQL text, and the names go to GetDataTableSQL as a separate
        ' argument; an empty array would leave "IN ()", so callers pass at least one group.
        Dim names As String = String.Join(", ", groups.Select(Function(g, i) "@p" & i))
        ' The placeholders appear twice, matching the named groups and then groups whose ParentID
        ' is a named group, so only direct sub-groups count and a grandchild group's ledgers are
        ' left out. COALESCE turns a null ParentID into 0, which keeps such ledgers in the
        ' others=True list unless some group has ID 0; NOT IN against NULL would drop them.
        ' Example: GetLedgers(True, CashBankGroups) gives every ledger outside the three cash and
        ' bank groups and their children, sorted by Name.
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE " & If(others, "NOT ", "") & "COALESCE(ParentID, 0) IN (SELECT GroupID FROM [Group] WHERE Name IN (" & names & ") OR ParentID IN (SELECT GroupID FROM [Group] WHERE Name IN (" & names & "))) ORDER BY Name", groups)
    End Function

    Protected Function GetEndOfListQuery() As String

    End Function

    Protected Function GetStartColor(ByVal cl As ColorList) As Color

    End Function

    Protected Function GetEndColor(ByVal cl As ColorList) As Color

    End Function

    ''' <summary>
    ''' Runs the SQL text exactly as given, with no parameters, through a new DBMisc on each call.
    ''' </summary>
    Protected Function GetDataTable(ByVal sSQL As String) As DataTable
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL(sSQL)
    End Function

End Class

''' <summary>
''' Payment lists cash and bank ledgers on the Cr side and every other ledger on the Dr side, and
''' its first entry is Dr.
''' </summary>
Friend Class VoucherPayment
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow

    Private nvc As Hashtable

    Private Function GetQueryForFirstCrLedgerCombo(ByVal CurrencyID) As DataTable
        Return GetLedgers(False, CashBankGroups)
    End Function

    Private Function GetQueryForFirstDrLedgerCombo(ByVal currencyid) As DataTable
        Return GetLedgers(True, CashBankGroups)
    End Function

    ''' <summary>
    ''' Only "Dr" selects the Dr list; "Cr", any other text or Nothing gets the cash-and-bank list,
    ''' and iRow and CurrencyID do not change the result.
    ''' </summary>
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(CurrencyID)
    End Function

    ''' <summary>
    ''' Delegates to the first combo, so the second grid row offers the same list as the first for
    ''' the same side.
    ''' </summary>
    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        Return True
    End Function

    Public Function IsSecondRowDrCrFixed() As Boolean Implements IVoucherDataProvider.IsSecondRowDrCrFixed
        Return True
    End Function

    Public Function GetColor1() As System.Drawing.Color Implements IVoucherDataProvider.GetColor1

    End Function

    Public Function GetColor2() As System.Drawing.Color Implements IVoucherDataProvider.GetColor2

    End Function

    Public Sub SetMode(ByVal bIsSingleEntry As Boolean) Implements IVoucherDataProvider.SetMode

    End Sub

    Public Property ExtraData() As Hashtable Implements IVoucherDataProvider.ExtraData
        Get
        End Get
        Set(ByVal value As Hashtable)
        End Set
    End Property

    Public Sub ClearCache() Implements IVoucherDataProvider.ClearCache

    End Sub

End Class

''' <summary>
''' Mirror of VoucherPayment: cash and bank ledgers on the Dr side, every other ledger on the Cr
''' side, and the first entry is Cr.
''' </summary>
Friend Class VoucherReceipt
    Inherits BaseVoucherDataProvider
    Implements IVoucherDataProvider
    ''' <summary>The first data row of the voucher grid (row 0 is the header).</summary>
    Public ReadOnly Property StartRow As Integer = 1 Implements IVoucherDataProvider.StartRow

    ''' <summary>
    ''' others=True here, the reverse of payment's Cr list, so a receipt's Cr combo leaves out cash
    ''' and bank ledgers and their direct sub-groups.
    ''' </summary>
    Private Function GetQueryForFirstCrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        Return GetLedgers(True, CashBankGroups)
    End Function

    Private Function GetQueryForFirstDrLedgerCombo(ByVal CurrencyID As Integer) As DataTable
        Return GetLedgers(False, CashBankGroups)
    End Function

    ''' <summary>
    ''' "Dr" gives the cash-and-bank list; "Cr", Nothing or any other text gives the non-cash list.
    ''' </summary>
    Public Function GetDataForFirstLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForFirstLedgerCombo
        If sDrCr = "Dr" Then Return GetQueryForFirstDrLedgerCombo(CurrencyID)
        Return GetQueryForFirstCrLedgerCombo(CurrencyID)
    End Function

    Public Function GetDataForSecondLedgerCombo(ByVal sDrCr As String, Optional ByVal iRow As Integer = 0, Optional ByVal CurrencyID As Integer = 0) As DataTable Implements IVoucherDataProvider.GetDataForSecondLedgerCombo
        Return GetDataForFirstLedgerCombo(sDrCr, iRow, CurrencyID)
    End Function

    Public Function IsFirstEntryDr() As Boolean Implements IVoucherDataProvider.IsFirstEntryDr
        Return False
    End Function

    Public Function IsSecondRowDrCrFixed() As Boolean Implements IVoucherDataProvider.IsSecondRowDrCrFixed
        Return True
    End Function

    Public Function GetColor1() As System.Drawing.Color Implements IVoucherDataProvider.GetColor1

    End Function

    Public Function GetColor2() As System.Drawing.Color Implements IVoucherDataProvider.GetColor2

    End Function

    Public Sub SetMode(ByVal bIsSingleEntry As Boolean) Implements IVoucherDataProvider.SetMode

    End Sub

    Public Property ExtraData() As Hashtable Implements IVoucherDataProvider.ExtraData
        Get
        End Get
        Set(ByVal value As Hashtable)
        End Set
    End Property

    Public Sub ClearCache() Implements IVoucherDataProvider.ClearCache

    End Sub

End Class
