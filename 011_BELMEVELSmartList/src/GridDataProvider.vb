' Turns a smart list window ID into the SQL text that fills that window's grid. getData is the
' only public entry point: it picks one private builder per ID and returns that builder's string,
' or Nothing when no case matches. No builder reads the sSQL value passed in; each one returns a
' query of its own. Several builders rename user-defined columns to captions read at run time
' through GetStructure, which loads only the schema of the named table. Those captions are chosen
' by column position, so they depend on the table's column order. None of the builders runs the
' query it returns.
Option Explicit On
Imports BELMEVEL.BulkTools.SmartListClass
Imports BELMEVEL.BulkTools.SmartListControl
Imports WCLcs
Imports DevExpress.XtraNavBar
Public Class GridDataProvider
    ''' <summary>
    ''' Builds the widest transaction query: every Transactions row, with its voucher, invoice,
    ''' Purc_Br_Table and Item Tax Table rows attached by left joins. A transaction with no match in
    ''' those tables still appears, with nulls in their columns. The named columns come first, and
    ''' [Transactions].* then repeats every Transactions column after them.
    ''' </summary>
    Private Function getAllTransactions(ByVal sSQL As String) As String
        ' Alt_Rate is computed for each row; for a Rate per Unit of 12.5 and a Conversion of 4 it
        ' is 50. The V_ aliases keep the voucher's Amount and narrations apart from the
        ' transaction columns of the same names.
        sSQL = "SELECT  [Transactions].Group, " & _
    "[Voucher].Voucher, " & _
    "[Transactions].[Voucher No], " & _
    "[Transactions].Date, " & _
    "[Transactions].Ledger, " & _
    "[Transactions].Amount, " & _
    "[Transactions].[Narration 1], " & _
    "[Transactions].[Narration 2], " & _
    "[Transactions].[Item Name], " & _
    "[Transactions].Quantity, " & _
    "[Transactions].Alt_Qty, " & _
    "[Transactions].[Rate per Unit], " & _
    "[Alt_Rate] = [Rate per Unit] * [Conversion], " & _
    "[Transactions].[Unit of Measure], " & _
    "[Transactions].Godown, " & _
    "[Transactions].[Cost Centre], " & _
    "[Transactions].[Cost Category], " & _
    "[Transactions].Project, " & _
    "[Transactions].[Bank Account], " & _
    "[Transactions].Budget, " & _
    "[Transactions].Currency, " & _
    "[Transactions].[Currency Exchange Rate], " & _
    "[Transactions].[Order No], " & _
    "[Transactions].Entity, " & _
    "[Transactions].Shift, " & _
    "[Transactions].Department, " & _
    "[Transactions].DueDate, " & _
    "[Transactions].Salesperson, " & _
    "[Transactions].Area, " & _
    "[Invoice Table].CustomerID, " & _
    "[Invoice Table].BillTo, " & _
    "[Invoice Table].ShipTo, " & _
    "[Supplier Name], " & _
    "[Supplier Address], " & _
    "[Supplier State/Province], " & _
    "[Supplier TIN], " & _
    "[Purc_Br_Form], " & _
    "[Customer Name], " & _
    "[Customer Address], " & _
    "[Customer State/Province], " & _
    "[Customer TIN], " & _
    "[Transactions].[CF Number 1], " & _
    "[Transactions].[CF Number 2], " & _
    "[Transactions].[CF Text 1], " & _
    "[Transactions].[CF Text 2], " & _
    "[Transactions].[CF Date], " & _
    "[Transactions].[CF Time], " & _
    "[Transactions].[Reference No], " & _
    "[Item Tax Table].Section, " & _
    "[Transactions].[Rate Per Alt Unit], " & _
    "[Transactions].[Alt Rate per Unit], " & _
    "Currency, " & _
    "Debit_FCY, " & _
    "Credit_FCY, " & _
    "[Discount FCY], " & _
    "Extras_Fcy, " & _
    "V_Amount = [Voucher].Amount, " & _
    "V_Narration = [Voucher].[Narration 1], " & _
    "V_Narration2 = [Voucher].[Narration 2], " & _
    "V_SourceVNO = [Voucher].[Source Voucher No], " & _
    "V_MasterVNO = [Voucher].[Master Voucher No], " & _
    "Serial= [List of Serial Numbers], " & _
    "[Transactions].* " & _
" FROM ((([Transactions] left JOIN [Voucher] ON [Voucher].ID = [Transactions].[Voucher ID]) left JOIN [invoice Table] ON [Invoice Table].ID = [Transactions].[Invoice ID]) left join [Purc_Br_Table] on [Purc_Br_Table].VID = [Voucher].ID left join [Item Tax Table] on [Item Tax Table].TID = [Transactions].ID) "
        Return sSQL
    End Function

    ''' <summary>
    ''' Adds four Order_ columns. Each is a correlated subquery over Transactions aliased Tin that
    ''' takes the row whose [Voucher ID] equals this row's [Manufacturing Order ID] and whose
    ''' Quantity is positive. A scalar subquery may yield at most one row, so an order with two
    ''' positive-quantity lines makes the statement fail at run time, and an order with none leaves
    ''' the column null.
    ''' </summary>
    Private Function getManufacturingOrderTransactions(ByVal sSQL As String) As String
        ' The VchType 60 filter tests a column of the left-joined Voucher, so a transaction with
        ' no matching voucher is excluded even though the join is a left join.
        sSQL = "SELECT  [Transactions].Group, " & _
    "[Voucher].Voucher, " & _
    "[Transactions].[Voucher No], " & _
    "[Transactions].Date, " & _
    "[Transactions].Ledger, " & _
    "[Transactions].Amount, " & _
    "[Transactions].[Narration 1], " & _
    "[Transactions].[Narration 2], " & _
    "[Transactions].[Item Name], " & _
    "[Transactions].Quantity, " & _
    "[Transactions].Alt_Qty, " & _
    "[Transactions].[Rate per Unit], " & _
    "[Alt_Rate] = [Rate per Unit] * [Conversion], " & _
    "[Transactions].[Unit of Measure], " & _
    "[Transactions].Godown, " & _
    "[Transactions].[Cost Centre], " & _
    "[Transactions].[Cost Category], " & _
    "[Transactions].Project, " & _
    "[Transactions].[Bank Account], " & _
    "[Transactions].Budget, " & _
    "[Transactions].Currency, " & _
    "[Transactions].[Currency Exchange Rate], " & _
    "[Transactions].[Order No], " & _
    "[Transactions].Entity, " & _
    "[Transactions].Shift, " & _
    "[Transactions].Department, " & _
    "[Transactions].DueDate, " & _
    "[Transactions].Salesperson, " & _
    "[Transactions].Area, " & _
    "[Invoice Table].CustomerID, " & _
    "[Customer Name], " & _
    "[Customer Address], " & _
    "[Customer State/Province], " & _
    "[Customer TIN], " & _
    "[Transactions].[CF Number 1], " & _
    "[Transactions].[CF Number 2], " & _
    "[Transactions].[CF Text 1], " & _
    "[Transactions].[CF Text 2], " & _
    "[Transactions].[CF Date], " & _
    "[Transactions].[CF Time], " & _
    "[Transactions].[Reference No], " & _
    "[Transactions].[Rate Per Alt Unit], " & _
    "[Transactions].[Alt Rate per Unit], " & _
    "Order_Qty = (select Quantity from Transactions as Tin where Tin.[Voucher ID] = Transactions.[Manufacturing Order ID] and (Tin.Quantity > 0)), " & _
    "Order_RatepU = (select [Rate per Unit] from Transactions as Tin where Tin.[Voucher ID] = Transactions.[Manufacturing Order ID] and (Tin.Quantity > 0)), " & _
    "Order_AltQty = (select Alt_Qty from Transactions as Tin where Tin.[Voucher ID] = Transactions.[Manufacturing Order ID] and (Tin.Quantity > 0)), " & _
    "Order_AltRatepU = (select [Alt_Rate] from Transactions as Tin where Tin.[Voucher ID] = Transactions.[Manufacturing Order ID] and (Tin.Quantity > 0)), " & _
    "Currency, " & _
    "Debit_FCY, " & _
    "Credit_FCY, " & _
    "[Discount FCY], " & _
    "Extras_Fcy, " & _
    "V_Amount = [Voucher].Amount, " & _
    "V_Narration = [Voucher].[Narration 1], " & _
    "V_Narration2 = [Voucher].[Narration 2], " & _
    "V_SourceVNO = [Voucher].[Source Voucher No], " & _
    "V_MasterVNO = [Voucher].[Master Voucher No], " & _
    "Serial= [List of Serial Numbers] " & _
" FROM (([Transactions] left JOIN [Voucher] ON [Voucher].ID = [Transactions].[Voucher ID]) left JOIN [invoice Table] ON [Invoice Table].ID = [Transactions].[Invoice ID]) " & _
" WHERE ((Voucher.VchType = 60)) "
        Return sSQL
    End Function

    ''' <summary>
    ''' Starts from Voucher_Bank_Table, so each bank detail row drives the result. It is joined to
    ''' its voucher through TID and to that voucher's transactions through VID. A voucher with three
    ''' transactions therefore repeats its bank row three times.
    ''' </summary>
    Private Function getBankTransactions(ByVal sSQL As String) As String
        ' Only VchType 10 and 30 are kept. Because this filter tests Voucher, it also drops bank
        ' rows whose voucher is missing.
        sSQL = "SELECT " & _
    "[Transactions].[Voucher No], " & _
    "[Transactions].Date, " & _
    "[Transactions].Amount, " & _
    "[Transactions].[Narration 1], " & _
    "[Transactions].[Narration 2], " & _
    "[Transactions].[Reference No], " & _
    "Voucher_Bank_Table.[Bank Name], " & _
    "Voucher_Bank_Table.[Branch Code], " & _
    "Voucher_Bank_Table.[Exchange Code], " & _
    "Voucher_Bank_Table.[Cheque No], " & _
    "Voucher_Bank_Table.[Instrument Date], " & _
    "Voucher_Bank_Table.[Currency], " & _
    "Voucher_Bank_Table.[TT], " & _
    "Voucher_Bank_Table.[Charges], " & _
    "Voucher_Bank_Table.[Exchange Rate] " & _
" FROM (Voucher_Bank_Table left JOIN Voucher ON Voucher_Bank_Table.TID = Voucher.ID) left JOIN [Transactions] ON Voucher.ID = [Transactions].VID " & _
" WHERE ((Voucher.VchType = 10) OR (Voucher.VchType = 30))"
        Return sSQL
    End Function

    ''' <summary>
    ''' Has the same shape as getAllTransactions, without the supplier columns, Purc_Br_Table and
    ''' the trailing [Transactions].*. A row is kept when its Item Tax Table Section is 1 or 2, or
    ''' when its voucher has VchType 53. A transaction with no tax row has a null Section, so it can
    ''' pass only through the VchType test.
    ''' </summary>
    Private Function getSalesTransactions(ByVal sSQL As String) As String
        sSQL = "SELECT  [Transactions].Group, " &
    "[Voucher].Voucher, " &
    "[Transactions].[Voucher No], " &
    "[Transactions].Date, " &
    "[Transactions].Ledger, " &
    "[Transactions].Amount, " &
    "[Transactions].[Narration 1], " &
    "[Transactions].[Narration 2], " &
    "[Transactions].[Item Name], " &
    "[Transactions].Quantity, " &
    "[Transactions].Alt_Qty, " &
    "[Transactions].[Rate per Unit], " &
    "[Alt_Rate] = [Rate per Unit] * [Conversion], " &
    "[Transactions].[Unit of Measure], " &
    "[Transactions].Godown, " &
    "[Transactions].[Cost Centre], " &
    "[Transactions].[Cost Category], " &
    "[Transactions].Project, " &
    "[Transactions].[Bank Account], " &
    "[Transactions].Budget, " &
    "[Transactions].Currency, " &
    "[Transactions].[Currency Exchange Rate], " &
    "[Transactions].[Order No], " &
    "[Transactions].Entity, " &
    "[Transactions].Shift, " &
    "[Transactions].Department, " &
    "[Transactions].DueDate, " &
    "[Transactions].Salesperson, " &
    "[Transactions].Area, " &
    "[Invoice Table].CustomerID, " &
    "[Invoice Table].BillTo, " &
    "[Invoice Table].ShipTo, " &
    "[Customer Name], " &
    "[Customer Address], " &
    "[Customer State/Province], " &
    "[Customer TIN], " &
    "[Transactions].[CF Number 1], " &
    "[Transactions].[CF Number 2], " &
    "[Transactions].[CF Text 1], " &
    "[Transactions].[CF Text 2], " &
    "[Transactions].[CF Date], " &
    "[Transactions].[CF Time], " &
    "[Transactions].[Reference No], " &
    "Section, " &
    "[Transactions].[Rate Per Alt Unit], " &
    "[Transactions].[Alt Rate per Unit], " &
    "Currency, " &
"Debit_FCY, " &
"Credit_FCY, " &
"[Discount FCY], " &
"Extras_Fcy, " &
"V_Amount = [Voucher].Amount, " &
"V_Narration = [Voucher].[Narration 1], " &
"V_Narration2 = [Voucher].[Narration 2], " & _
"V_SourceVNO = [Voucher].[Source Voucher No], " &
"V_MasterVNO = [Voucher].[Master Voucher No], " &
"Serial= [List of Serial Numbers] " &
" FROM (([Transactions] left JOIN [Voucher] ON [Voucher].ID = [Transactions].[Voucher ID]) left JOIN [invoice Table] ON [Invoice Table].ID = [Transactions].[Invoice ID]) left join [Item Tax Table] on [Item Tax Table].TID = [Transactions].ID WHERE Section = 1 OR Section = 2 OR (Voucher.VchType = 53)" &
""
        Return sSQL
    End Function

    ''' <summary>
    ''' Keeps a transaction when its VID equals the ID of a VchType 53 voucher that has the same
    ''' [Month/Day(English)] as the transaction's own voucher. Take a row on voucher 7, which has
    ''' VchType 53 and value M: the subquery finds voucher 7 itself, so the row is kept. A row on a
    ''' voucher of another type never matches, and neither does one whose value is null. Because of
    ''' the '=', a second VchType 53 voucher with the same value makes the statement fail. Rows come
    ''' out in descending VID order.
    ''' </summary>
    Private Function getCommissionSalesTransactionSQL(ByVal sSql As String) As String

        Return "select [Voucher No], Ledger, Amount, Date from Transactions where VID = (select ID from Voucher where VchType = 53 and [Month/Day(English)] = (select [Month/Day(English)] from Voucher where ID = Transactions.VID)) order by VID desc"

    End Function

    ''' <summary>
    ''' Works like getCommissionSalesTransactionSQL but matches vouchers on [MonthDay(C,AD)]. It
    ''' returns item-level columns, with Quantity repeated under the name Base_Qty, so the same
    ''' value appears in two columns.
    ''' </summary>
    Private Function getCommissionItemWiseSQL(ByVal sSql As String) As String

        Return "select [Voucher No], Ledger, [Item Name], Quantity, [Item Amount], Quantity as Base_Qty,Date from Transactions where VID = (select ID from Voucher where VchType = 53 and [MonthDay(C,AD)] = (select [MonthDay(C,AD)] from Voucher where ID = Transactions.VID)) order by VID desc"

    End Function

    ''' <summary>
    ''' Returns only the Budget_Simple rows whose Class equals one of the five listed literals. Any
    ''' other Class value is left out of the grid.
    ''' </summary>
    Private Function getBudgetSQL(ByVal sSQL As String) As String
        ' The columns are listed by name, so every one of them must exist in Budget_Simple or the
        ' statement fails.
        sSQL = "select Entity, " & _
    "Scenario_Name, " & _
    "Class, " & _
    "[Code], " & _
    "[Description], " & _
    "[Date], " & _
    "Unit_Code, " & _
    "Increment, " & _
    "Fixed_Value, " & _
    "Daily_Start_Day, " & _
    "Daily_Number_Ratio, " & _
    "Periodic_Number, " & _
    "Periodic_Ratio, " & _
    "Periodic_Period, " & _
    "Fiscal_Weights, " & _
    "Months_Interval, " & _
    "Months_Number, " & _
    "Months_Ratio, " & _
    "Months_Start, " & _
    "Entity_Weightage, " & _
    "Voucher_Series_Limits, " & _
    "[Alert], " & _
    "[Data Entity], " & _
    "UID, " & _
    "CUID " & _
" from Budget_Simple WHERE Class = 'Budget' OR Class = 'Cost Centre Budget' OR Class = 'Project Budget' OR Class = 'Brand Budget' OR Class = 'Stock Group Budget'"
        Return sSQL
    End Function

    ''' <summary>
    ''' Lists units of measure from Unit_Compound with both of their conversion columns. The
    ''' returned text is this fixed column list.
    ''' </summary>
    Private Function getCompoundUOMSQL(ByVal sSQL As String) As String
        sSQL = "select Symbol, " &
 "[Unit of Measure], " &
 "[Base Unit], " &
 "Conversion, " &
 "[Second Base Unit], " &
 "[Second Conversion], " &
 "Entity, " &
 "[Alert], " &
 "[Data Entity], " &
 "[Date], " &
 "UID, " &
 "CUID, " &
 "Edit_Version " &
" from Unit_Compound"
        getUDFFieldNames("Unit_Compound")
        Return sSQL
    End Function

    ''' <summary>
    ''' Renames UDFField01 to the caption of column position 14 of [Cost Center Category]. Each time
    ''' this text is built, GetStructure runs a schema query, and an index beyond the table's column
    ''' count throws before any SQL is returned.
    ''' </summary>
    Private Function getCostCategorySQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " &
    "Name, " &
    "[Data Entity], " &
    "Entity, " &
    "[Alert], " &
    "[User ID], " &
    "Users, " &
    "UID, " &
    "CUID, " &
    "[Creation Date], " &
    "Edit_Version, " &
    "UDFField01 as [" & GetStructure("Cost Center Category").Columns(14).Caption & "], " &
    "LayoutForBase as Layout, " &
    " [Default], " &
    "[Report Title], " &
    "[Language Name], " &
    "[Style Sheet Name], " &
    "[NarrStyle Sheet Name] " &
" from [Cost Center Category]"

    End Function

    ''' <summary>
    ''' Returns two columns that are both named Symbol, one from Budget_Category and one from [Cost
    ''' Category Table]. The left join on CID keeps budget categories that have no cost category;
    ''' their second Symbol is null.
    ''' </summary>
    Private Function getCostCentreClassSQL(ByVal sSQL As String) As String
        Return "SELECT Budget_Category.Symbol, " &
"[Cost Category Table].Symbol, " &
"Budget_Category.ID, " &
"Budget_Category.Apply, " &
"Budget_Category.Entity, " &
"Budget_Category.[Data Entity], " &
"Budget_Category.[Alert], " &
"Budget_Category.[User ID], " &
"Budget_Category.Users, " &
"Budget_Category.UID, " &
"Budget_Category.CUID " &
" FROM Budget_Category left JOIN [Cost Category Table] ON Budget_Category.CID = [Cost Category Table].ID"

    End Function

    ''' <summary>
    ''' Links each Voucher_Budget_Table row to its budget through BID, its budget category through
    ''' CID, its cost category through CCID and its voucher through TID.
    ''' </summary>
    Private Function getCostCentresSQL(ByVal sSQL As String) As String
        ' The Apply = 1 filter tests the left-joined Budget_Category, so rows whose category is
        ' missing are dropped as well. The final column, dummy, is selected by name, so one of the
        ' joined tables must have a column with that name.
        Return "select Voucher_Budget_Table.Date, " &
    "Budget_ID.Symbol, " &
    "Budget_Category.Symbol, " &
    "Voucher_Budget_Table.Amount, " &
    "[Cost Category Table].Symbol, " &
    "Voucher_Budget_Table.Narration, " &
    "dummy " &
" from (((Voucher_Budget_Table left JOIN Budget_ID ON Voucher_Budget_Table.BID = Budget_ID.ID) left JOIN Budget_Category ON Voucher_Budget_Table.CID = Budget_Category.ID) left JOIN [Cost Category Table] ON Voucher_Budget_Table.CCID = [Cost Category Table].ID) left JOIN Voucher ON Voucher_Budget_Table.TID = Voucher.ID " &
" WHERE (Budget_Category.Apply = 1)"

    End Function

    ''' <summary>
    ''' Lists the same Decimals column that GetBaseCurrencyFormatString reads for the base currency.
    ''' The user-defined alias is taken from schema position 15 of Currency.
    ''' </summary>
    Private Function getCurrencySQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " &
    "Conversion, " &
    "Decimals, " &
    "Suffix, " &
    "Entity, " &
    "[Data Entity], " &
    "[Alert], " &
    "Import_Export, " &
    "[User ID], " &
    "Users, " &
    "UID, " &
    "CUID, " &
    "Edit_Version, " &
    "UDFField01 as [" & GetStructure("Currency").Columns(15).Caption & "], " &
    "Layout, " &
    " [Default], " &
    "[Report Title], " &
    "[Narration 1], " &
    "[Narration 2], " &
    "[Language Name], " &
    "[Style Sheet Name], " &
    "[NarrStyle Sheet Name] " &
" from Currency"

    End Function

    ''' <summary>
    ''' Lists only Project rows whose Type is 1. The user-defined alias comes from schema position
    ''' 13 of Project.
    ''' </summary>
    Private Function getProjectSQL(ByVal sSQL As String)
        Dim sFields As String
        sFields = Replace(getUDFFieldNames("Project"), ",", ", Project.")
        Return "SELECT Project.ID, " & _
    "Project.Symbol, " & _
    "Project.Name, " & _
    "Project.UDFField01 as [" & GetStructure("Project").Columns(13).Caption & "], " & _
    "Project.Entity, " & _
    "Project.Users, " & _
    "Project.Edit_Version " & _
" from Project WHERE Project.Type = 1"
    End Function

    ''' <summary>
    ''' Handles one ID per window, except that the ledger builder serves both Z00140 and Z00141.
    ''' When winID matches no case, sSQL keeps its initial Nothing and that is what gets returned,
    ''' so a caller has to check the result before running it. Every call rebuilds the string,
    ''' including any schema queries made through GetStructure.
    ''' </summary>
    Public Function getData(ByVal winID As String) As String
        Dim sSQL As String
        Select Case winID
            Case "Z00010"
                sSQL = getAllTransactions(sSQL)
            Case "Z00011"
                sSQL = getManufacturingOrderTransactions(sSQL)
            Case "Z00020"
                sSQL = getBankTransactions(sSQL)
            Case "Z00030"
                sSQL = getSalesTransactions(sSQL)
            Case "Z00031"
                sSQL = getCommissionSalesTransactionSQL(sSQL)
            Case "Z00032"
                sSQL = getCommissionItemWiseSQL(sSQL)
            Case "Z00040"
                sSQL = getBudgetSQL(sSQL)
            Case "Z00060"
                sSQL = getCompoundUOMSQL(sSQL)
            Case "Z00070"
                sSQL = getCostCategorySQL(sSQL)
            Case "Z00080"
                sSQL = getCostCentreClassSQL(sSQL)
            Case "Z00090"
                sSQL = getCostCentresSQL(sSQL)
            Case "Z00100"
                sSQL = getCurrencySQL(sSQL)
            Case "Z00110"
                sSQL = getProjectSQL(sSQL)
            Case "Z00120"
                sSQL = getGodownSQL(sSQL)
            Case "Z00130"
                sSQL = getGroupSQL(sSQL)
            Case "Z00140"
                sSQL = getLedgerSQL(sSQL)
            Case "Z00141"
                sSQL = getLedgerSQL(sSQL)
            Case "Z00150"
                sSQL = getPendingAmount(sSQL)
            Case "Z00160"
                sSQL = getPriceLevelSQL(sSQL)
            Case "Z00170"
                sSQL = getSalesPersonSQL(sSQL)
            Case "Z00180"
                sSQL = getScenarioSQL(sSQL)
            Case "Z00190"
                sSQL = getSimpleUOMSQL(sSQL)
            Case "Z00200"
                sSQL = getStockCategorySQL(sSQL)
            Case "Z00210"
                sSQL = getStockGroupSQL(sSQL)
            Case "Z00220"
                sSQL = getStockItemSQL(sSQL)
            Case "Z00230"
                sSQL = getBrandSQL(sSQL)
            Case "Z00240"
                sSQL = getManufacturerSQL(sSQL)
            Case "Z00250"
                sSQL = getTenderTypeSQL(sSQL)
            Case "Z00260"
                sSQL = getVoucherTypeSQL(sSQL)
            Case "Z00270"
                sSQL = getSerialNumberSQL(sSQL)
            Case "Z00290"
                sSQL = getStockSummarySQL(sSQL)
            Case "Z00295"
                sSQL = getManufacturingJournalSQL(sSQL)
        End Select
        getData = sSQL

    End Function

    ''' <summary>
    ''' Renames UDFField01 to the caption at schema position 13 of Godown, and returns LayoutForBase
    ''' under the name Layout.
    ''' </summary>
    Private Function getGodownSQL(ByVal sSQL As String) As String
        Return "select Symbol, " & _
    "Name, " & _
    "[Address Details], " & _
    "[State/Province], " & _
    "Country, " & _
    "Telephone, " & _
    "[Fax No], " & _
    "[E-mail], " & _
    "Entity, " & _
    "[Alert], " & _
    "[Data Entity], " & _
    "UID, " & _
    "CUID, " & _
    "Edit_Version, " & _
    "UDFField01 as [" & GetStructure("Godown").Columns(13).Caption & "] " & _
    ", LayoutForBase AS Layout from Godown"

    End Function

    ''' <summary>
    ''' Renames two user-defined columns with the captions at schema positions 32 and 37 of [Group].
    ''' GROUP is a reserved word in SQL, which is why the table name is bracketed.
    ''' </summary>
    Private Function getGroupSQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " & _
    "Name, " & _
    "Parent, " & _
    "Under, " & _
    "Type_Symbol, " & _
    "Type, " & _
    "[Transaction Category], " & _
    "Affects, " & _
    "Share_Capital, " & _
    "Deductions, " & _
    "Revenue, " & _
    "[Likely Transactions] " & _
">0, " & _
    "Level, " & _
    "Entity, " & _
    "[Alert], " & _
    "Beginning, " & _
    "[User ID], " & _
    "[Creation Date], " & _
    "[Date], " & _
    "Users, " & _
    "[Data Entity], " & _
    "UID, " & _
    "CUID, " & _
    "Edit_Version, " & _
    "[UDFField01] as [" & GetStructure("Group").Columns(32).Caption & "], " & _
    "[UDFBool06] as [" & GetStructure("Group").Columns(37).Caption & "] " & _
    "FROM [GROUP]"

    End Function

    ''' <summary>
    ''' Renames most user-defined columns to captions read by position from the Ledger schema. Each
    ''' alias is a separate GetStructure call, so building this text opens one connection and runs
    ''' one schema query per renamed column.
    ''' </summary>
    Private Function getLedgerSQL(ByVal sSQL As String) As String
        ' The positions run from 38 to 100 and follow the Ledger table's column order. Inserting
        ' or removing a column before them shifts the caption that every later alias receives.
        Return "SELECT  [Ledger].Symbol, " &
  "[Name Of Ledger], " &
  "Address, " &
  "[State/Province], " &
  "TIN, " &
  "Country, " &
  "Telephone, " &
  "[Fax No], " &
  "[E-mail], " &
  "[Vat Reg No], " &
  "[Pan Number], " &
  "[Cst Number], " &
  "Entity, " &
  "[Alert], " &
  "Beginning, " &
  "Accounting, " &
  "Operating, " &
  "[Pricing], " &
  "Groups, " &
  "[User ID], " &
  "[Creation Date], " &
  "[Date], " &
  "Users, " &
  "[Is Sales Order Party], " &
  "[Address List] , " &
  "[State List], " &
  "Ledger.UDFField01 as [" & GetStructure("Ledger").Columns(38).Caption & "], " &
  "Ledger.UDFField02 as [" & GetStructure("Ledger").Columns(39).Caption & "], " &
  "Ledger.UDFBool02 as [" & GetStructure("Ledger").Columns(50).Caption & "], " &
  "Ledger.EditorText09 as [" & GetStructure("Ledger").Columns(74).Caption & "], " &
  "LayoutForBase as Layout, " &
  "ReportDefaultID as [Report Layout], " &
  "[PaymentLegder], " &
  "Currency, " &
  "FCYOption, " &
  "[Narration 1], " &
  "[Narration 2], " &
  "[How to display the amount?], " &
  "[Receivable to Name], " &
  "[NRI Name], " &
  "[Ledger].[NRI Account], " &
  "[NRI Bank Name], " &
  "[NRI Bank Branch Name], " &
 "[NRI FCNR], " &
 "[NRI FC], " &
 "[NRI INR], " &
 "[Report Title], " &
 "[Language Name], " &
 "[Style Sheet Name], " &
 "[Payable to name], " &
 "[BillTo Address], " &
 "[BillTo State], " &
 "[ShipTo Address], " &
 "[ShipTo State], " &
 "[Customer ID], " &
 "[Teletax No], " &
 "Ledger.UDFField03 as [" & GetStructure("Ledger").Columns(53).Caption & "], " &
 "Ledger.UDFField04 as [" & GetStructure("Ledger").Columns(54).Caption & "], " &
 "Ledger.UDFField05 as [" & GetStructure("Ledger").Columns(55).Caption & "], " &
 "Ledger.UDFField06 as [" & GetStructure("Ledger").Columns(56).Caption & "], " &
 "Ledger.UDFField07 as [" & GetStructure("Ledger").Columns(57).Caption & "], " &
 "Ledger.UDFField08 as [" & GetStructure("Ledger").Columns(58).Caption & "], " &
 "Ledger.UDFField09 as [" & GetStructure("Ledger").Columns(59).Caption & "], " &
 "Ledger.UDFField10 as [" & GetStructure("Ledger").Columns(60).Caption & "], " &
 "Ledger.EditorText01 as [" & GetStructure("Ledger").Columns(61).Caption & "], " &
 "Ledger.EditorText02 as [" & GetStructure("Ledger").Columns(62).Caption & "], " &
 "Ledger.EditorText03 as [" & GetStructure("Ledger").Columns(63).Caption & "], " &
 "Ledger.EditorText04 as [" & GetStructure("Ledger").Columns(64).Caption & "], " &
 "Ledger.EditorText05 as [" & GetStructure("Ledger").Columns(65).Caption & "], " &
 "Ledger.EditorText06 as [" & GetStructure("Ledger").Columns(66).Caption & "], " &
 "Ledger.EditorText07 as [" & GetStructure("Ledger").Columns(67).Caption & "], " &
 "Ledger.EditorText08 as [" & GetStructure("Ledger").Columns(68).Caption & "], " &
 "Ledger.EditorText09 as [" & GetStructure("Ledger").Columns(69).Caption & "], " &
 "Ledger.EditorText10 as [" & GetStructure("Ledger").Columns(70).Caption & "], " &
 "Ledger.UDFBool01 as [" & GetStructure("Ledger").Columns(71).Caption & "], " &
 "Ledger.UDFBool03 as [" & GetStructure("Ledger").Columns(73).Caption & "], " &
 "Ledger.UDFBool04 as [" & GetStructure("Ledger").Columns(74).Caption & "], " &
 "Ledger.UDFBool05 as [" & GetStructure("Ledger").Columns(75).Caption & "], " &
 "Ledger.UDFBool07 as [" & GetStructure("Ledger").Columns(77).Caption & "], " &
 "Ledger.UDFBool08 as [" & GetStructure("Ledger").Columns(78).Caption & "], " &
 "Ledger.UDFBool09 as [" & GetStructure("Ledger").Columns(79).Caption & "], " &
 "Ledger.UDFBool10 as [" & GetStructure("Ledger").Columns(80).Caption & "], " &
 "Ledger.UDFNumber01 as [" & GetStructure("Ledger").Columns(81).Caption & "], " &
 "Ledger.UDFNumber02 as [" & GetStructure("Ledger").Columns(82).Caption & "], " &
 "Ledger.UDFNumber03 as [" & GetStructure("Ledger").Columns(83).Caption & "], " &
 "Ledger.UDFNumber04 as [" & GetStructure("Ledger").Columns(84).Caption & "], " &
 "Ledger.UDFNumber05 as [" & GetStructure("Ledger").Columns(85).Caption & "], " &
 "Ledger.UDFNumber06 as [" & GetStructure("Ledger").Columns(86).Caption & "], " &
 "Ledger.UDFNumber07 as [" & GetStructure("Ledger").Columns(87).Caption & "], " &
 "Ledger.UDFNumber08 as [" & GetStructure("Ledger").Columns(88).Caption & "], " &
 "Ledger.UDFNumber09 as [" & GetStructure("Ledger").Columns(89).Caption & "], " &
 "Ledger.UDFNumber10 as [" & GetStructure("Ledger").Columns(90).Caption & "], " &
 "Ledger.UDFDate01 as [" & GetStructure("Ledger").Columns(91).Caption & "], " &
 "Ledger.UDFDate02 as [" & GetStructure("Ledger").Columns(92).Caption & "], " &
 "Ledger.UDFDate03 as [" & GetStructure("Ledger").Columns(93).Caption & "], " &
 "Ledger.UDFDate04 as [" & GetStructure("Ledger").Columns(94).Caption & "], " &
 "Ledger.UDFDate05 as [" & GetStructure("Ledger").Columns(95).Caption & "], " &
 "Ledger.UDFDate06 as [" & GetStructure("Ledger").Columns(96).Caption & "], " &
 "Ledger.UDFDate07 as [" & GetStructure("Ledger").Columns(97).Caption & "], " &
 "Ledger.UDFDate08 as [" & GetStructure("Ledger").Columns(98).Caption & "], " &
 "Ledger.UDFDate09 as [" & GetStructure("Ledger").Columns(99).Caption & "], " &
 "Ledger.UDFDate10 as [" & GetStructure("Ledger").Columns(100).Caption & "], " &
 "Ledger.Type, " &
 "UID, " &
 "CUID, " &
 "Ledger.Edit_Version, " &
 "[Ledger].[Customer ID] " &
 " FROM [Ledger]"

    End Function

    Private Function getPendingAmount(ByVal sSQL As String) As String

    End Function

    ''' <summary>
    ''' Lists the price levels with a fixed set of columns.
    ''' </summary>
    Private Function getPriceLevelSQL(ByVal sSQL As String) As String
        Return "select Symbol, Name, Entity, [Data Entity], [Alert], " &
  "Branches, [User ID], Users, UID, CUID, [Creation Date], Edit_Version, Layout, " &
  "[Report Title], [Language Name], [Style Sheet Name], [NarrStyle Sheet Name] " &
 " from [Price level]"

    End Function

    ''' <summary>
    ''' Reads [Sales Persons] under the table alias [Sales Person].
    ''' </summary>
    Private Function getSalesPersonSQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " &
  "Name, Entity, [Data Entity], [Alert], Branches, [User ID], " &
  "Users, UID, CUID, [Creation Date], Edit_Version, Layout, " &
  "[Report Title], [Language Name], [Style Sheet Name], " &
  "[NarrStyle Sheet Name]" &
  " FROM [Sales Persons] as [Sales Person]"

    End Function

    ''' <summary>
    ''' Lists scenarios together with their [Fiscal Weights].
    ''' </summary>
    Private Function getScenarioSQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " & _
" Description, Entity, [Alert], Beginning, [User ID], Users, [Data Entity], " & _
" UID, CUID, [Creation Date], Edit_Version, Layout, [Report Title], " & _
" [Language Name], [Style Sheet Name], [NarrStyle Sheet Name], [Fiscal Weights] from [Scenario Names]"

    End Function

    ''' <summary>
    ''' Leaves out the unit whose ID is 1. Every other row of Unit is listed.
    ''' </summary>
    Private Function getSimpleUOMSQL(ByVal sSQL As String) As String
        Return "select Symbol, " & _
    "[Unit of Measure], " & _
    "Decimals, " & _
    "Entity, " & _
    "[Alert], " & _
    "[Data Entity], " & _
    "UID, " & _
    "CUID " & _
" from Unit where ID <> 1"

    End Function

    ''' <summary>
    ''' Leaves out only the rows whose Symbol is exactly '_UNDEFINED'.
    ''' </summary>
    Private Function getStockCategorySQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " & _
    "Name, " & _
    "Entity, " & _
    "[Alert], " & _
    "[User ID], " & _
    "Users, " & _
    "UID, " & _
    "CUID, " & _
    "[Creation Date] " & _
" from Categories where Symbol <> '_UNDEFINED'"

    End Function

    ''' <summary>
    ''' Renames UDFField01 to the caption at schema position 13 of [Stock Groups], and returns
    ''' LayoutForBase under the name Layout.
    ''' </summary>
    Private Function getStockGroupSQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " & _
    "Name, " & _
    "Parent, " & _
    "Under, " & _
    "[Entity], " & _
    "[Alert], " & _
    "[User ID], " & _
    "Users, " & _
    "UID, " & _
    "CUID, " & _
    "[Creation Date], " & _
    "Edit_Version, " & _
    "UDFField01 as [" & GetStructure("Stock Groups").Columns(13).Caption & "], " & _
    "LayoutForBase as Layout, " & _
    " Default, " & _
    "[Report Title], " & _
    "[Language Name], " & _
    "[Style Sheet Name], " & _
    "[NarrStyle Sheet Name] " & _
" from [Stock Groups]"

    End Function

    ''' <summary>
    ''' The * already covers [Locations ID], [Entity] and [Brand ID], which must exist in Items for
    ''' the statement to run, so those three columns appear twice in the result.
    ''' </summary>
    Private Function getStockItemSQL(ByVal sSQL As String) As String
        Return "SELECT *, " & "[Locations ID], [Entity], [Brand ID] FROM [Items] "

    End Function

    ''' <summary>
    ''' Lists brands with a fixed set of columns.
    ''' </summary>
    Private Function getBrandSQL(ByVal sSQL As String) As String
        Return "SELECT Symbol, " & _
    "Name, " & _
    "Entity, " & _
    "[Alert], " & _
    "[User ID], " & _
    "Users, " & _
    "[Data Entity], " & _
    "UID, " & _
    "CUID " & _
" from [Brand]"

    End Function

    ''' <summary>
    ''' Like the tender type, voucher type, serial number, stock summary and manufacturing journal
    ''' queries, this selects every column. The grid's columns therefore follow whatever layout the
    ''' source has when the query runs.
    ''' </summary>
    Private Function getManufacturerSQL(ByVal sSQL As String) As String
        Return "SELECT * " & _
" from [Manufacturer]"

    End Function

    Private Function getTenderTypeSQL(ByVal sSQL As String) As String
        Return "SELECT * FROM [Voucher Tender Type Table]"

    End Function

    Private Function getVoucherTypeSQL(ByVal sSQL As String) As String
        Return "SELECT * " & _
" from [Voucher Type]"

    End Function

    Private Function getUDFFieldNames(ByVal tableName As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Selects every column of [List of Serial Numbers].
    ''' </summary>
    Private Function getSerialNumberSQL(ByVal sSQL As String) As String
        Return "SELECT *" & _
    " from [List of Serial Numbers]"

    End Function

    ''' <summary>
    ''' Selects every column of [V_StockSummary].
    ''' </summary>
    Private Function getStockSummarySQL(ByVal sSQL As String) As String
        Return "SELECT *" & _
    " from [V_StockSummary]"

    End Function

    ''' <summary>
    ''' Selects every column of [Manufacturing Journal].
    ''' </summary>
    Private Function getManufacturingJournalSQL(ByVal sSQL As String) As String
        Return "SELECT * " & _
" from [Manufacturing Journal]"

    End Function
    ''' <summary>
    ''' The columns of a table of the company database (no rows); a column's Caption is its name.
    ''' </summary>
    Private Function GetStructure(ByVal tableName As String) As DataTable
        Dim dt As New DataTable(tableName)
        ' The table name is bracketed with each "]" doubled, so a name with spaces, such as Cost
        ' Center Category, is read as one identifier. WHERE 1 = 0 returns no rows. FillSchema with
        ' SchemaType.Source takes the column names and types as the source reports them. The
        ' adapter opens and closes the connection itself, and Using disposes both objects.
        Using cn As New SqlClient.SqlConnection(Utility.GetConnectionString()), da As New SqlClient.SqlDataAdapter("SELECT * FROM [" & tableName.Replace("]", "]]") & "] WHERE 1 = 0", cn)
            da.FillSchema(dt, SchemaType.Source)
        End Using
        Return dt
    End Function
End Class
