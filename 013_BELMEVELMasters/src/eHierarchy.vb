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

    Public Function ExportAllBrand() As String
        Return ExportAll("BRAND", "tblBrand")
    End Function

    Public Function ExportAllManufacturer() As String
        Return ExportAll("MANUFACTURER", "tblManufacturer")
    End Function

    Public Function ExportAllWarranty() As String
        Return ExportAll("WARRANTY", "tblWarranty")
    End Function

    Public Function ExportAllTender() As String
        Return ExportAll("TENDER", "tblTender")
    End Function

    Public Function ExportAllUnitOfMeasure() As String
        Return ExportAll("UNIT", "tblUnitOfMeasurements")
    End Function

    Public Function ExportAllCurrency() As String
        Return ExportAll("CURRENCY", "tblCurrency")
    End Function

    Public Function ExportAllCostCategory() As String
        Return ExportAll("COSTCATEGORY", "tblCostCategory")
    End Function

    Public Function ExportAllCostCentre() As String
        Return ExportAll("COSTCENTRE", "tblCostCentre")
    End Function

    Public Function ExportAllCostCentreClass() As String
        Return ExportAll("COSTCENTRECLASS", "tblCostCentreClass")
    End Function

    Public Function ExportAllGroup() As String
        Return ExportAll("GROUP", "tblAccountGroup")
    End Function

    Public Function ExportAllGodown() As String
        Return ExportAll("GODOWN", "tblGodown")
    End Function

    Public Function ExportAllPriceLevel() As String
        Return ExportAll("PRICELEVEL", "tblPriceLevel")
    End Function

    Public Function ExportAllLedger() As String
        Return ExportAll("LEDGER", "tblAccount")
    End Function

    Public Function ExportAllStockCategory() As String
        Return ExportAll("STOCKCATEGORY", "tblStockCategory")
    End Function

    Public Function ExportAllStockGroup() As String
        Return ExportAll("STOCKGROUP", "tblStockGroup")
    End Function

    Public Function ExportAllExciseTypeOfDuty() As String
        Return ExportAll("EXCISETYPEOFDUTY", "tblExciseTypeOfDuty")
    End Function

    Public Function ExportAllStockItem() As String
        Return ExportAll("STOCKITEM", "tblStockItem")
    End Function

    Public Function ExportAllItemAttribute() As String
        Return ExportAll("ITEMATTRIBUTE", "tblItemAttribute")
    End Function

    Public Function ExportAllVoucherType() As String
        Return ExportAll("VOUCHERTYPE", "VoucherType")
    End Function

    Public Function ExportAllBudget() As String
        Return ExportAll("BUDGET", "tblBudget")
    End Function

    Public Function ExportAllScenario() As String
        Return ExportAll("SCENARIO", "tblScenario")
    End Function

    Public Function ExportAllState() As String
        Return ExportAll("STATE", "tblState")
    End Function

    Public Function ExportAllTaxClassification() As String
        Return ExportAll("TAXCLASSIFICATION", "tblTaxClassification")
    End Function

    Public Function ExportAllServiceCategory() As String
        Return ExportAll("SERVICECATEGORY", "tblServiceCategory")
    End Function

    ''' <summary>Every row of the table as a tag element with its columns (empty values as empty elements).</summary>
    Private Function ExportAll(ByVal tag As String, ByVal table As String) As String
        Dim dt As DataTable = CompanyConnect.getDataTable("SELECT * FROM [" & table & "]")
        Dim sb As New System.Text.StringBuilder
        For Each row As DataRow In dt.Rows
            Dim x As New XElement(tag)
            For Each c As DataColumn In dt.Columns
                x.Add(New XElement(System.Xml.XmlConvert.EncodeName(c.ColumnName.ToUpperInvariant()), If(row.IsNull(c), "", Convert.ToString(row(c), Globalization.CultureInfo.InvariantCulture))))
            Next
            sb.Append(x.ToString(SaveOptions.DisableFormatting))
        Next
        Return sb.ToString()
    End Function

End Class
