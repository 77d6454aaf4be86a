''' <summary>
''' Exports the masters of one kind from the connected company (CompanyConnect) as XML fragments for
''' the masters' XML file: one element per record (the kind's tag), one child element per column.
''' </summary>
Public Class eHierarchy

    Private ReadOnly m_parent As Object
    Private ReadOnly m_company As String

    ''' <summary>parent: the hierarchy this one hangs under (Nothing at the top); company: the company exported.</summary>
    Public Sub New(ByVal parent As Object, ByVal company As String)
        m_parent = parent
        m_company = company
    End Sub

    ''' <summary>The table each master kind (its element tag) is kept in.</summary>
    Private Shared ReadOnly Tables As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"BRAND", "tblBrand"},
        {"MANUFACTURER", "tblManufacturer"},
        {"WARRANTY", "tblWarranty"},
        {"TENDER", "tblTender"},
        {"UNIT", "tblUnitOfMeasurements"},
        {"CURRENCY", "tblCurrency"},
        {"COSTCATEGORY", "tblCostCategory"},
        {"COSTCENTRE", "CostCentre"},
        {"COSTCENTRECLASS", "CostCentreClass"},
        {"GROUP", "Group"},
        {"GODOWN", "tblGodown"},
        {"PRICELEVEL", "PriceList"},
        {"LEDGER", "LEDGER"},
        {"STOCKCATEGORY", "tblStockCategory"},
        {"STOCKGROUP", "tblStockGroup"},
        {"EXCISETYPEOFDUTY", "tblExciseTypeOfDuty"},
        {"STOCKITEM", "tblStockItem"},
        {"ITEMATTRIBUTE", "tblItemAttribute"},
        {"VOUCHERTYPE", "VoucherType"},
        {"BUDGET", "tblBudget"},
        {"SCENARIO", "tblScenario"},
        {"STATE", "tblState"},
        {"TAXCLASSIFICATION", "tblTaxClassification"},
        {"SERVICECATEGORY", "tblServiceCategory"}}

    ''' <summary>The table a master element (by its tag) goes to; Nothing for a tag that is no master kind.</summary>
    Friend Shared Function TableOf(ByVal tag As String) As String
        Dim t As String = Nothing
        ' TryGetValue leaves t as Nothing when the tag is missing. The dictionary's comparer
        ' ignores case, so "brand" finds tblBrand just as "BRAND" does.
        Tables.TryGetValue(tag, t)
        Return t
    End Function

    Public Function ExportAllBrand() As String
        ' Each ExportAll wrapper passes its kind's tag. The tag serves as the key into Tables and
        ' as the element name of every exported record.
        Return ExportAll("BRAND")
    End Function

    Public Function ExportAllManufacturer() As String
        Return ExportAll("MANUFACTURER")
    End Function

    Public Function ExportAllWarranty() As String
        Return ExportAll("WARRANTY")
    End Function

    Public Function ExportAllTender() As String
        Return ExportAll("TENDER")
    End Function

    Public Function ExportAllUnitOfMeasure() As String
        Return ExportAll("UNIT")
    End Function

    Public Function ExportAllCurrency() As String
        Return ExportAll("CURRENCY")
    End Function

    Public Function ExportAllCostCategory() As String
        Return ExportAll("COSTCATEGORY")
    End Function

    Public Function ExportAllCostCentre() As String
        Return ExportAll("COSTCENTRE")
    End Function

    Public Function ExportAllCostCentreClass() As String
        Return ExportAll("COSTCENTRECLASS")
    End Function

    Public Function ExportAllGroup() As String
        Return ExportAll("GROUP")
    End Function

    Public Function ExportAllGodown() As String
        Return ExportAll("GODOWN")
    End Function

    Public Function ExportAllPriceLevel() As String
        Return ExportAll("PRICELEVEL")
    End Function

    Public Function ExportAllLedger() As String
        Return ExportAll("LEDGER")
    End Function

    Public Function ExportAllStockCategory() As String
        Return ExportAll("STOCKCATEGORY")
    End Function

    Public Function ExportAllStockGroup() As String
        Return ExportAll("STOCKGROUP")
    End Function

    Public Function ExportAllExciseTypeOfDuty() As String
        Return ExportAll("EXCISETYPEOFDUTY")
    End Function

    Public Function ExportAllStockItem() As String
        Return ExportAll("STOCKITEM")
    End Function

    Public Function ExportAllItemAttribute() As String
        Return ExportAll("ITEMATTRIBUTE")
    End Function

    Public Function ExportAllVoucherType() As String
        Return ExportAll("VOUCHERTYPE")
    End Function

    Public Function ExportAllBudget() As String
        Return ExportAll("BUDGET")
    End Function

    Public Function ExportAllScenario() As String
        Return ExportAll("SCENARIO")
    End Function

    Public Function ExportAllState() As String
        Return ExportAll("STATE")
    End Function

    Public Function ExportAllTaxClassification() As String
        Return ExportAll("TAXCLASSIFICATION")
    End Function

    Public Function ExportAllServiceCategory() As String
        Return ExportAll("SERVICECATEGORY")
    End Function

    ''' <summary>Every row of the table as a tag element with its columns (empty values as empty elements).</summary>
    Private Function ExportAll(ByVal tag As String) As String
        ' The indexer throws KeyNotFoundException for a tag missing from Tables, unlike TableOf.
        ' The table name is bracketed in the query, so names such as Group, a reserved word in
        ' SQL, still work.
        Dim table As String = Tables(tag)
        Dim dt As DataTable = CompanyConnect.getDataTable("SELECT * FROM [" & table & "]")
        Dim sb As New System.Text.StringBuilder
        For Each row As DataRow In dt.Rows
            Dim x As New XElement(tag)
            For Each c As DataColumn In dt.Columns
                ' Column names are upper-cased with the invariant culture, then EncodeName escapes
                ' characters not allowed in XML names; a column "Item Name" becomes
                ' ITEM_x0020_NAME. Values use the invariant culture, so decimals keep "." on any
                ' machine. A NULL still yields its element, left empty.
                x.Add(New XElement(System.Xml.XmlConvert.EncodeName(c.ColumnName.ToUpperInvariant()), If(row.IsNull(c), "", Convert.ToString(row(c), Globalization.CultureInfo.InvariantCulture))))
            Next
            ' Each record is written on one line without indentation, and records are joined with
            ' no root element or separator. Two brand rows give
            ' "<BRAND>…</BRAND><BRAND>…</BRAND>", and an empty table gives "".
            sb.Append(x.ToString(SaveOptions.DisableFormatting))
        Next
        Return sb.ToString()
    End Function

End Class
