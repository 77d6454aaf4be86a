Imports System.Windows.Forms
Imports BELMEVEL.Core
Imports System.Xml
Imports System.Xml.XPath
Imports System

''' <summary>
''' Imports a master XML file and a day-book transaction XML file into the company database.
''' </summary>
Public Class ImportBridge

    ''' <summary>
    ''' The master and transaction documents each get their own navigator and iterator, so
    ''' walking one never moves the other.
    ''' </summary>
    Private mainIterForMaster As XPathNodeIterator
    Private navForMaster As XPathNavigator
    Private mainIterForTransaction As XPathNodeIterator
    Private navForTransaction As XPathNavigator
    ''' <summary>
    ''' XPath queries that use namespace prefixes need those prefixes registered in this
    ''' manager.
    ''' </summary>
    Private nsmgr As XmlNamespaceManager

    ''' <summary>The company database, and name to ID lookups of the masters stored in it.</summary>
    Private cn As ADODB.Connection
    Private pGroups, pLedgers, pUnits, pStockGroups, pVoucherTypes As Dictionary(Of String, Integer)

    ''' <summary>The date the company's financial year begins on (the wizard's year start); none keeps it.</summary>
    Private mYearStart As Date

    ''' <summary>
    ''' Opens the company database (a Jet file name reaches the database named after the file) and
    ''' imports the masters, then the day book; an empty path skips that file. A file that is not
    ''' well-formed XML is refused (XmlException) before anything is written.
    ''' </summary>
    Sub New(ByVal DatabasePath As String, ByVal MasterXMLPath As String, ByVal TransactionXMLPath As String, Optional ByVal YearStart As Date = Nothing)
        If MasterXMLPath <> "" Then LoadNavigator(MasterXMLPath)
        If TransactionXMLPath <> "" Then LoadNavigator(TransactionXMLPath)
        mYearStart = YearStart
        cn = OpenDatabase(DatabasePath)
        Try
            If mYearStart <> Nothing Then UpdateFinancialYearDate()
            If MasterXMLPath <> "" Then
                LoadXMLforMaster(MasterXMLPath)
                InsertMasterRecords()
            End If
            If TransactionXMLPath <> "" Then
                LoadXMLforTransaction(TransactionXMLPath)
                InsertDayBookRecords()
            End If
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>The company's financial year and its books begin on the year-start date.</summary>
    Private Sub UpdateFinancialYearDate()
        Dim cmd As New ADODB.Command With {.ActiveConnection = cn, .CommandText = "UPDATE CompanyFeatures SET FinancialYearFrom = ?, BooksBeginningFrom = ?"}
        cmd.Parameters.Append(cmd.CreateParameter("FinancialYearFrom", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, , mYearStart))
        cmd.Parameters.Append(cmd.CreateParameter("BooksBeginningFrom", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, , mYearStart))
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' Reads the XML; Tally writes control characters such as the &amp;#4; of its primary
    ''' group, so characters are not checked.
    ''' </summary>
    Private Shared Function LoadNavigator(ByVal CurrentXMLPath As String) As XPathNavigator
        Using reader As XmlReader = XmlReader.Create(CurrentXMLPath, New XmlReaderSettings With {.CheckCharacters = False})
            Return New XPathDocument(reader).CreateNavigator()
        End Using
    End Function

    Sub LoadXMLforMaster(ByVal CurrentXMLPath As String)
        navForMaster = LoadNavigator(CurrentXMLPath)
        nsmgr = New XmlNamespaceManager(navForMaster.NameTable)
        nsmgr.AddNamespace("UDF", "TallyUDF")
    End Sub

    Private Sub InsertMasterRecords()
        UnitofMeasure()
        Currency()
        CostCategory()
        CostCentre()
        CostCentreClass()
        Groups()
        Ledgers()
        Godowns()
        StockGroups()
        StockCategory()
        PriceLevel()
        StockItems()
        VoucherTypes()
    End Sub

    ''' <summary>A master's name: its NAME attribute, else its first NAME.LIST/NAME, else its NAME element.</summary>
    Private Function MasterName(ByVal node As XPathNavigator) As String
        Dim name As String = node.GetAttribute("NAME", "")
        If name = "" Then name = ChildText(node, "NAME.LIST/NAME")
        If name = "" Then name = ChildText(node, "NAME")
        Return name.Trim()
    End Function

    Private Function ChildText(ByVal node As XPathNavigator, ByVal xpath As String) As String
        Dim child As XPathNavigator = node.SelectSingleNode(xpath, nsmgr)
        Return If(child Is Nothing, "", child.Value.Trim())
    End Function

    ''' <summary>True for Tally's primary level: an empty parent or PRIMARY.</summary>
    Private Shared Function IsPrimary(ByVal parent As String) As Boolean
        Return parent = "" OrElse parent = PRIMARY
    End Function

    ''' <summary>Opens a master table as a recordset and fills lookup with its rows' names and IDs.</summary>
    Private Function OpenMaster(ByVal table As String, ByVal idField As String, ByVal nameField As String, ByRef lookup As Dictionary(Of String, Integer)) As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * FROM " & table, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        lookup = New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Do While Not rs.EOF
            lookup(Convert.ToString(rs.Fields(nameField).Value)) = CInt(rs.Fields(idField).Value)
            rs.MoveNext()
        Loop
        Return rs
    End Function

    ''' <summary>Adds a master row (name and the other field/value pairs) unless the name is already there; gives its ID.</summary>
    Private Function AddMaster(ByVal rs As ADODB.Recordset, ByVal lookup As Dictionary(Of String, Integer), ByVal idField As String,
                               ByVal nameField As String, ByVal name As String, ByVal ParamArray fieldsAndValues() As Object) As Integer
        If lookup.ContainsKey(name) Then Return lookup(name)
        rs.AddNew()
        rs.Fields(nameField).Value = name
        For i As Integer = 0 To fieldsAndValues.Length - 2 Step 2
            rs.Fields(CStr(fieldsAndValues(i))).Value = fieldsAndValues(i + 1)
        Next
        rs.Update()
        lookup(name) = CInt(rs.Fields(idField).Value)
        Return lookup(name)
    End Function

    ''' <summary>Stores every master the XPath selects, by name only.</summary>
    Private Function StoreNames(ByVal xpath As String, ByVal table As String, ByVal idField As String, ByVal nameField As String) As Dictionary(Of String, Integer)
        Dim lookup As Dictionary(Of String, Integer) = Nothing
        Dim rs As ADODB.Recordset = OpenMaster(table, idField, nameField, lookup)
        mainIterForMaster = navForMaster.Select(xpath, nsmgr)
        While mainIterForMaster.MoveNext()
            Dim name As String = MasterName(mainIterForMaster.Current)
            If name <> "" Then AddMaster(rs, lookup, idField, nameField, name)
        End While
        rs.Close()
        Return lookup
    End Function

    ''' <summary>
    ''' Stores a tree of masters (groups, stock groups) parents first: ParentID is the PARENT's ID,
    ''' 0 at Tally's primary level; a parent the XML does not hold is stored at the top. Rows at the
    ''' top are marked PrimaryGroup when markPrimary is set.
    ''' </summary>
    Private Function StoreTree(ByVal xpath As String, ByVal table As String, ByVal idField As String, ByVal markPrimary As Boolean) As Dictionary(Of String, Integer)
        Dim parents As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        mainIterForMaster = navForMaster.Select(xpath, nsmgr)
        While mainIterForMaster.MoveNext()
            Dim name As String = MasterName(mainIterForMaster.Current)
            If name <> "" Then parents(name) = ChildText(mainIterForMaster.Current, "PARENT")
        End While
        Dim lookup As Dictionary(Of String, Integer) = Nothing
        Dim rs As ADODB.Recordset = OpenMaster(table, idField, "Name", lookup)
        Dim store As Func(Of String, Integer) = Nothing
        store = Function(name As String) As Integer
                    If lookup.ContainsKey(name) Then Return lookup(name)
                    Dim parent As String = ""
                    If Not parents.TryGetValue(name, parent) Then parent = ""
                    If IsPrimary(parent) OrElse String.Equals(parent, name, StringComparison.OrdinalIgnoreCase) Then parent = ""
                    Dim parentId As Integer = If(parent = "", 0, store(parent))
                    If markPrimary Then Return AddMaster(rs, lookup, idField, "Name", name, "ParentID", parentId, "PrimaryGroup", parent = "")
                    Return AddMaster(rs, lookup, idField, "Name", name, "ParentID", parentId)
                End Function
        For Each name As String In parents.Keys.ToList()
            store(name)
        Next
        rs.Close()
        Return lookup
    End Function

    Private Sub UnitofMeasure()
        pUnits = StoreNames("//UNIT", "tblUnitOfMeasurements", "iUnitOfMeasureID", "sSymbol")
    End Sub

    Private Sub Currency()
        StoreNames("//CURRENCY", "tblCurrency", "Currency_ID", "Currency_Name")
    End Sub
    Private Sub CostCategory()
        StoreNames("//COSTCATEGORY", "CostCategory", "CostCategoryID", "Name")
    End Sub
    Private Sub CostCentre()
        StoreNames("//COSTCENTRE", "CostCentre", "CostCentreID", "Name")
    End Sub
    <Obsolete> _
    Private Sub CostCentreClass()
        StoreNames("//COSTCENTRECLASS", "tblCostCentreClass", "ID", "Name")
    End Sub
    Private Sub Groups()
        pGroups = StoreTree("//GROUP", "[Group]", "GroupID", True)
    End Sub
    Private Sub PriceLevel()
        StoreNames("//PRICELEVEL", "tblPriceLevel", "ID", "Name")
    End Sub
    ''' <summary>Ledgers under their PARENT group (a group not yet stored is added at the top), with their OPENINGBALANCE
    ''' (Tally writes a debit as negative; the ledger's opening balance is positive for Dr).</summary>
    Private Sub Ledgers()
        Dim rsGroup As ADODB.Recordset = OpenMaster("[Group]", "GroupID", "Name", pGroups)
        rsLedger = OpenMaster("LEDGER", "ID", "Name", pLedgers)
        mainIterForMaster = navForMaster.Select("//LEDGER", nsmgr)
        While mainIterForMaster.MoveNext()
            Dim name As String = MasterName(mainIterForMaster.Current)
            If name = "" Then Continue While
            Dim parent As String = ChildText(mainIterForMaster.Current, "PARENT")
            Dim parentId As Integer = If(IsPrimary(parent), 0, AddMaster(rsGroup, pGroups, "GroupID", "Name", parent, "ParentID", 0, "PrimaryGroup", True))
            AddMaster(rsLedger, pLedgers, "ID", "Name", name, "ParentID", parentId, "OpeningBalance", -CDec(Val(ChildText(mainIterForMaster.Current, "OPENINGBALANCE"))))
        End While
        rsLedger.Close()
        rsGroup.Close()
    End Sub
    Private Sub Godowns()
        StoreNames("//GODOWN", "tblGodown", "ID", "Name")
    End Sub
    Private Sub StockCategory()
        StoreNames("//STOCKCATEGORY", "tblStockCategory", "ID", "Name")
    End Sub
    Private Sub StockGroups()
        pStockGroups = StoreTree("//STOCKGROUP", "StockGroup", "StockGroupID", False)
    End Sub
    ''' <summary>Voucher types with their abbreviations (ABBR).</summary>
    Private Sub VoucherTypes()
        rsVoucherType = OpenMaster("VoucherTypes", "VoucherTypesID", "Name", pVoucherTypes)
        mainIterForMaster = navForMaster.Select("//VOUCHERTYPE", nsmgr)
        While mainIterForMaster.MoveNext()
            Dim name As String = MasterName(mainIterForMaster.Current)
            If name = "" Then Continue While
            Dim id As Integer = AddMaster(rsVoucherType, pVoucherTypes, "VoucherTypesID", "Name", name, "VoucherTypesAbbr", ChildText(mainIterForMaster.Current, "ABBR"))
            ' The type's VoucherType row (same ID, its kind the PARENT), which the vouchers gallery and voucher window read.
            Dim cmd As New ADODB.Command With {.ActiveConnection = cn, .CommandText = "SET IDENTITY_INSERT VoucherType ON; INSERT INTO VoucherType (VoucherType_Id, Name, TypeOfVoucher) SELECT ?, ?, (SELECT MIN(PkPrimaryID) FROM tblPrimaryVoucherType WHERE Primary_VoucherType = ?) WHERE NOT EXISTS (SELECT 1 FROM VoucherType WHERE VoucherType_Id = ?); SET IDENTITY_INSERT VoucherType OFF"}
            For Each value As Object In New Object() {id, name, ChildText(mainIterForMaster.Current, "PARENT"), id}
                cmd.Parameters.Append(cmd.CreateParameter("", If(TypeOf value Is Integer, ADODB.DataTypeEnum.adInteger, ADODB.DataTypeEnum.adVarWChar), ADODB.ParameterDirectionEnum.adParamInput, 255, value))
            Next
            cmd.Execute()
        End While
        rsVoucherType.Close()
    End Sub
    ''' <summary>Stock items with their base unit (BASEUNITS, added to the units when new).</summary>
    Private Sub StockItems()
        Dim rsUnit As ADODB.Recordset = OpenMaster("tblUnitOfMeasurements", "iUnitOfMeasureID", "sSymbol", pUnits)
        Dim items As Dictionary(Of String, Integer) = Nothing
        rsStockItems = OpenMaster("tblStockItem", "ID", "Name", items)
        mainIterForMaster = navForMaster.Select("//STOCKITEM", nsmgr)
        While mainIterForMaster.MoveNext()
            Dim name As String = MasterName(mainIterForMaster.Current)
            If name = "" Then Continue While
            Dim unit As String = ChildText(mainIterForMaster.Current, "BASEUNITS")
            AddMaster(rsStockItems, items, "ID", "Name", name, "UnitID", If(unit = "", CObj(DBNull.Value), AddMaster(rsUnit, pUnits, "iUnitOfMeasureID", "sSymbol", unit)))
        End While
        rsStockItems.Close()
        rsUnit.Close()
    End Sub
    Private Sub storeStockItem(s As String)

    End Sub
    Private Sub LoadXMLforTransaction(ByVal CurrentXMLPath As String)
        navForTransaction = LoadNavigator(CurrentXMLPath)
        nsmgr = New XmlNamespaceManager(navForTransaction.NameTable)
        nsmgr.AddNamespace("UDF", "TallyUDF")
    End Sub
    ''' <summary>
    ''' Each VOUCHER becomes a Vouchers row (type, number, DATE as yyyyMMdd, narration, party) and
    ''' its ledger entries AccountingAllocations rows; Tally's signed AMOUNT is stored as its size
    ''' with DeemedPositive for a debit (ISDEEMEDPOSITIVE Yes). Ledgers and types not yet stored are added.
    ''' </summary>
    Private Sub InsertDayBookRecords()
        rsLedger = OpenMaster("LEDGER", "ID", "Name", pLedgers)
        rsVoucherType = OpenMaster("VoucherTypes", "VoucherTypesID", "Name", pVoucherTypes)
        rsVouchers = New ADODB.Recordset
        rsVouchers.Open("SELECT * FROM Vouchers WHERE 1 = 0", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim rsAlloc As New ADODB.Recordset
        rsAlloc.Open("SELECT * FROM AccountingAllocations WHERE 1 = 0", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        mainIterForTransaction = navForTransaction.Select("//VOUCHER", nsmgr)
        While mainIterForTransaction.MoveNext()
            Dim voucherNode As XPathNavigator = mainIterForTransaction.Current
            Dim typeName As String = ChildText(voucherNode, "VOUCHERTYPENAME")
            If typeName = "" Then typeName = voucherNode.GetAttribute("VCHTYPE", "")
            Dim party As String = ChildText(voucherNode, "PARTYLEDGERNAME")
            rsVouchers.AddNew()
            rsVouchers.Fields("EntityType").Value = typeName
            If typeName <> "" Then rsVouchers.Fields("VoucherTypesID").Value = AddMaster(rsVoucherType, pVoucherTypes, "VoucherTypesID", "Name", typeName)
            rsVouchers.Fields("VoucherNumber").Value = ChildText(voucherNode, "VOUCHERNUMBER")
            rsVouchers.Fields("VoucherDate").Value = Date.ParseExact(ChildText(voucherNode, "DATE"), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
            rsVouchers.Fields("Narration").Value = ChildText(voucherNode, "NARRATION")
            rsVouchers.Fields("Guid").Value = ChildText(voucherNode, "GUID")
            If party <> "" Then
                rsVouchers.Fields("PartyName").Value = party
                rsVouchers.Fields("PartyLedgerID").Value = LedgerId(rsLedger, party)
            End If
            rsVouchers.Update()
            Dim vouchersId As Integer = CInt(rsVouchers.Fields("VouchersID").Value)
            Dim index As Integer = 0
            Dim entries As XPathNodeIterator = voucherNode.Select("ALLLEDGERENTRIES.LIST | LEDGERENTRIES.LIST", nsmgr)
            While entries.MoveNext()
                Dim ledger As String = ChildText(entries.Current, "LEDGERNAME")
                If ledger = "" Then Continue While
                index += 1
                rsAlloc.AddNew()
                rsAlloc.Fields("VouchersID").Value = vouchersId
                rsAlloc.Fields("ID").Value = index
                rsAlloc.Fields("LedgerID").Value = LedgerId(rsLedger, ledger)
                rsAlloc.Fields("Amount").Value = Math.Abs(CDec(Val(ChildText(entries.Current, "AMOUNT"))))
                rsAlloc.Fields("DeemedPositive").Value = String.Equals(ChildText(entries.Current, "ISDEEMEDPOSITIVE"), "Yes", StringComparison.OrdinalIgnoreCase)
                rsAlloc.Update()
            End While
        End While
        rsAlloc.Close()
        rsVouchers.Close()
        rsVoucherType.Close()
        rsLedger.Close()
    End Sub

    ''' <summary>The ledger's ID; a ledger not yet stored is added (under no group).</summary>
    Private Function LedgerId(ByVal rs As ADODB.Recordset, ByVal name As String) As Integer
        Return AddMaster(rs, pLedgers, "ID", "Name", name)
    End Function

End Class
