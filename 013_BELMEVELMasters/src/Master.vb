' Manages user-defined columns on company tables and moves master records in and out as XML and
' Excel templates. UDF holds one column's definition, read from S_MST_UDF or defaulted, and
' UDFCollection loads every definition of a table. UDFHelper first alters the physical table and
' only then writes or deletes the matching S_MST_UDF row. MasterXML wraps exported fragments from
' eHierarchy in a fixed envelope and writes them to a file. On import it parses the caller's XML,
' and its nested Environment sends each recognised element to CompanyConnect.import. Every class
' works through the single connection that CompanyConnect holds, so the company connected at call
' time decides which data is read or written.
#Region "Imports"
Imports System.Xml
Imports BELMEVEL.DomainObjects
Imports BELMEVEL.Extension
Imports BELMEVEL.Interoperator
#End Region

''' <summary>
''' Definition of one user-defined column. The Caption setter rewrites the field name each time it
''' runs, so the column name follows the caption. For example, the caption "Credit Limit" gives the
''' field name "CREDIT_LIMIT".
''' </summary>
Public Class UDF
    Implements IUDF

#Region "Variable"
    Private mTableName As String
    ''' <summary>
    ''' Derived state: setFieldName overwrites this whenever Caption is assigned. It stays empty for
    ''' an object whose caption was never set.
    ''' </summary>
    Private mFieldName As String
    ''' <summary>
    ''' Zero for an object not loaded from S_MST_UDF, for example the default object built by the
    ''' name constructor when no row matches.
    ''' </summary>
    Private mPrimaryKey As Integer
    Private mCaption As String
    Private mFieldSize As Integer
    Private mFieldDataType As ADOX.DataTypeEnum
    ''' <summary>
    ''' Cache of the last SQL type text built by getFieldDataTypeString or
    ''' getFieldDataTypeStringAccess. Setting FieldDataType or FieldSize does not refresh it.
    ''' </summary>
    Private mFieldDataTypeString As String
    Private mDescription As String
    Private mDefaultValue As String
    Private mValueList As String
    Private mValidationString As String
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Looks up the definition by table and field name, and when a row exists copies it in and
    ''' stops. Otherwise, or when name is empty, it builds a default text column of size 40 for the
    ''' table, with no caption and so an empty field name.
    ''' </summary>
    Public Sub New(ByVal table As String, ByVal name As String)
        mTableName = String.Empty
        mFieldName = String.Empty
        mCaption = String.Empty
        mFieldSize = 0
        ' Nothing gives the enum's zero value, not a null, because ADOX.DataTypeEnum is a value
        ' type.
        mFieldDataType = Nothing
        mDescription = String.Empty
        mDefaultValue = String.Empty
        mValueList = String.Empty
        mValidationString = String.Empty
        mFieldDataTypeString = String.Empty
        mPrimaryKey = 0
        Dim DR As DataRow
        ' If name given then load the object based on it
        If name <> String.Empty Then
            ' Single quotes in both values are doubled so they stay inside the SQL string
            ' literals; for example, a table named it's is sent as 'it''s'.
            DR = CompanyConnect.getDataRow("SELECT MT_PRIMARYID, MT_TABLE, MT_FIELD, MT_CAPTION, MT_FIELDSIZE, MT_FIELDDATATYPE, MT_DESCRIPTION, MT_DEFAULTVALUE, MT_VALUELIST, MT_VALIDATESTRING FROM S_MST_UDF WHERE MT_TABLE = '" & Replace(table, "'", "''") & "' AND MT_FIELD = '" & Replace(name, "'", "''") & "'")
            If Not IsNothing(DR) Then
                ' Every column read here must be non-null, because CType of a DBNull value to
                ' Integer or String throws InvalidCastException.
                mPrimaryKey = CType(DR.Item("MT_PRIMARYID"), Integer)
                Me.TableName = CType(DR.Item("MT_TABLE"), String)
                ' This value is replaced straight away: the Caption assignment below recomputes
                ' mFieldName from the caption.
                mFieldName = CType(DR.Item("MT_FIELD"), String)
                Me.Caption = CType(DR.Item("MT_CAPTION"), String)
                Me.FieldSize = CType(DR.Item("MT_FIELDSIZE"), Integer)
                ' The stored column holds the enum's integer value, the same value that
                ' insertUDFDetails writes with CInt.
                Me.FieldDataType = CType(DR.Item("MT_FIELDDATATYPE"), Integer)
                Me.Description = CType(DR.Item("MT_DESCRIPTION"), String)
                Me.DefaultValue = CType(DR.Item("MT_DEFAULTVALUE"), String)
                Me.ValueList = CType(DR.Item("MT_VALUELIST"), String)
                Me.ValidationString = CType(DR.Item("MT_VALIDATESTRING"), String)
                ' Leaves early so that the default values below do not overwrite the loaded row.
                Exit Sub
            End If
        End If

        ' Else create a dummy object with table name
        Me.TableName = table
        ' The default object is a 40-character text column, so getFieldDataTypeString gives
        ' "nvarchar(40)" for it.
        Me.FieldSize = 40
        Me.FieldDataType = ADOX.DataTypeEnum.adBSTR
    End Sub

    ''' <summary>
    ''' Builds the object from a row that has already been fetched, as UDFCollection does. The table
    ''' name comes from the argument, and MT_TABLE in the row is not read. As in the other
    ''' constructor, the field name ends up derived from MT_CAPTION rather than taken from MT_FIELD.
    ''' </summary>
    Public Sub New(ByVal table As String, ByVal dr As DataRow)
        mTableName = String.Empty
        mFieldName = String.Empty
        mCaption = String.Empty
        mFieldSize = 0
        mFieldDataType = Nothing
        mDescription = String.Empty
        mDefaultValue = String.Empty
        mValueList = String.Empty
        mValidationString = String.Empty
        mFieldDataTypeString = String.Empty
        mPrimaryKey = 0

        ' Create object with data row supplied
        mPrimaryKey = CType(dr.Item("MT_PRIMARYID"), Integer)
        Me.TableName = table
        mFieldName = CType(dr.Item("MT_FIELD"), String)
        Me.Caption = CType(dr.Item("MT_CAPTION"), String)
        Me.FieldSize = CType(dr.Item("MT_FIELDSIZE"), Integer)
        Me.FieldDataType = CType(dr.Item("MT_FIELDDATATYPE"), Integer)
        Me.Description = CType(dr.Item("MT_DESCRIPTION"), String)
        Me.DefaultValue = CType(dr.Item("MT_DEFAULTVALUE"), String)
        Me.ValueList = CType(dr.Item("MT_VALUELIST"), String)
        Me.ValidationString = CType(dr.Item("MT_VALIDATESTRING"), String)
    End Sub
#End Region

#Region "Property"

    Public ReadOnly Property PrimaryKey() As Integer Implements IUDF.PrimaryKey
        Get
            Return mPrimaryKey
        End Get
    End Property

    Public ReadOnly Property FieldName() As String Implements IUDF.FieldName
        Get
            Return mFieldName
        End Get
    End Property

    Public Property TableName() As String Implements IUDF.TableName
        Get
            Return mTableName
        End Get
        Set(ByVal value As String)
            mTableName = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new type does not update FieldDataTypeString; that changes only when one of the
    ''' type-string methods is called.
    ''' </summary>
    Public Property FieldDataType() As ADOX.DataTypeEnum Implements IUDF.FieldDataType
        Get
            Return mFieldDataType
        End Get
        Set(ByVal value As ADOX.DataTypeEnum)
            mFieldDataType = value
        End Set
    End Property

    ''' <summary>
    ''' Empty until a type-string method runs; after that it holds the most recent result, even for
    ''' a type that has since changed.
    ''' </summary>
    Public ReadOnly Property FieldDataTypeString() As String Implements IUDF.FieldDataTypeString
        Get
            Return mFieldDataTypeString
        End Get
    End Property

    ''' <summary>
    ''' Assigning a caption also replaces FieldName, so renaming the caption renames the column that
    ''' later ALTER statements will use.
    ''' </summary>
    Public Property Caption() As String Implements IUDF.Caption
        Get
            Return mCaption
        End Get
        Set(ByVal value As String)
            mCaption = value
            setFieldName()
        End Set
    End Property

    ''' <summary>
    ''' Used only when building the nvarchar or string length; the other types ignore it.
    ''' </summary>
    Public Property FieldSize() As Integer Implements IUDF.FieldSize
        Get
            Return mFieldSize
        End Get
        Set(ByVal value As Integer)
            mFieldSize = value
        End Set
    End Property

    Public Property Description() As String Implements IUDF.Description
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    Public Property DefaultValue() As String Implements IUDF.DefaultValue
        Get
            Return mDefaultValue
        End Get
        Set(ByVal value As String)
            mDefaultValue = value
        End Set
    End Property

    Public Property ValidationString() As String Implements IUDF.ValidationString
        Get
            Return mValidationString
        End Get
        Set(ByVal value As String)
            mValidationString = value
        End Set
    End Property

    Public Property ValueList() As String Implements IUDF.ValueList
        Get
            Return mValueList
        End Get
        Set(ByVal value As String)
            mValueList = value
        End Set
    End Property

#End Region

#Region "Method"

    ''' <summary>
    ''' Turns spaces into underscores and upper-cases the result; for example, "Due date" becomes
    ''' "DUE_DATE". Other characters pass through unchanged and are later bracket-quoted by
    ''' UDFHelper.
    ''' </summary>
    Private Sub setFieldName()
        mFieldName = Replace(mCaption, " ", "_").ToUpper()
    End Sub

    ''' <summary>
    ''' The public entry point always uses the SQL Server spellings.
    ''' </summary>
    Public Function getFieldDataTypeString(ByVal fieldDatatype As ADOX.DataTypeEnum) As String

        Return getFieldDataTypeStringSQLServer(fieldDatatype)

    End Function

    ''' <summary>
    ''' Stores the text in mFieldDataTypeString and returns that field. A type not listed leaves the
    ''' previous text in place and returns it, which is empty on a fresh object. The length comes
    ''' from this object's FieldSize, not from the argument; for example, adBSTR with size 60 gives
    ''' "nvarchar(60)".
    ''' </summary>
    Private Function getFieldDataTypeStringSQLServer(ByVal fieldDatatype As ADOX.DataTypeEnum) As String
        Select Case fieldDatatype
            Case ADOX.DataTypeEnum.adSmallInt
                mFieldDataTypeString = "int"
            Case ADOX.DataTypeEnum.adBSTR
                mFieldDataTypeString = "nvarchar(" & mFieldSize & ")"
            Case ADOX.DataTypeEnum.adDate
                mFieldDataTypeString = "Date"
            Case ADOX.DataTypeEnum.adVarNumeric
                mFieldDataTypeString = "Numeric(18,2)"
        End Select
        Return mFieldDataTypeString
    End Function

    ''' <summary>
    ''' Same mapping and caching as the SQL Server version, but with the Access type names, such as
    ''' "string(40)" for a 40-character text column.
    ''' </summary>
    Private Function getFieldDataTypeStringAccess(ByVal fieldDatatype As ADOX.DataTypeEnum) As String
        Select Case fieldDatatype
            Case ADOX.DataTypeEnum.adSmallInt
                mFieldDataTypeString = "integer"
            Case ADOX.DataTypeEnum.adBSTR
                mFieldDataTypeString = "string(" & mFieldSize & ")"
            Case ADOX.DataTypeEnum.adDate
                mFieldDataTypeString = "Date"
            Case ADOX.DataTypeEnum.adVarNumeric
                mFieldDataTypeString = "Numeric(18,2)"
        End Select
        Return mFieldDataTypeString
    End Function

    ''' <summary>
    ''' The reverse mapping, again always with the SQL Server spellings.
    ''' </summary>
    Public Function getFieldDataType(ByVal fieldDatatype As String) As ADOX.DataTypeEnum
        Return getFieldDataTypeSQLServer(fieldDatatype)

    End Function
    ''' <summary>
    ''' Compares against exact strings: "nvarchar" with no length matches, but "nvarchar(40)" does
    ''' not. Unmatched text returns the enum's zero value from the first assignment.
    ''' </summary>
    Private Function getFieldDataTypeSQLServer(ByVal fieldDatatype As String) As ADOX.DataTypeEnum
        getFieldDataTypeSQLServer = Nothing
        Select Case fieldDatatype
            Case "int"
                getFieldDataTypeSQLServer = ADOX.DataTypeEnum.adSmallInt
            Case "nvarchar"
                getFieldDataTypeSQLServer = ADOX.DataTypeEnum.adBSTR
            Case "Date"
                getFieldDataTypeSQLServer = ADOX.DataTypeEnum.adDate
            Case "Numeric(18,2)"
                getFieldDataTypeSQLServer = ADOX.DataTypeEnum.adVarNumeric
        End Select
    End Function
    ''' <summary>
    ''' Access counterpart of the reverse mapping; unknown text also returns the zero value.
    ''' </summary>
    Private Function getFieldDataTypeAccess(ByVal fieldDatatype As String) As ADOX.DataTypeEnum
        getFieldDataTypeAccess = Nothing
        Select Case fieldDatatype
            Case "integer"
                getFieldDataTypeAccess = ADOX.DataTypeEnum.adSmallInt
            Case "string"
                getFieldDataTypeAccess = ADOX.DataTypeEnum.adBSTR
            Case "Date"
                getFieldDataTypeAccess = ADOX.DataTypeEnum.adDate
            Case "Numeric(18,2)"
                getFieldDataTypeAccess = ADOX.DataTypeEnum.adVarNumeric
        End Select
    End Function
#End Region

End Class

''' <summary>
''' Serializable list of column definitions for one table, filled from S_MST_UDF or built empty.
''' </summary>
<Serializable()> _
Public Class UDFCollection
    Inherits List(Of IUDF)

#Region "Constructor"

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Fetches every S_MST_UDF row for the table, with quotes doubled as in the UDF constructor.
    ''' The rows are ordered by caption, so the list keeps that order.
    ''' </summary>
    Public Sub New(ByVal table As String)
        MyBase.New()

        Dim DT As DataTable
        Dim counter As Integer

        ' Get the data table of all UDFs of the table
        DT = CompanyConnect.getDataTable("SELECT * FROM S_MST_UDF WHERE MT_TABLE = '" & Replace(table, "'", "''") & "' ORDER BY MT_CAPTION")

        ' Loop thru and add in collection
        For counter = 0 To DT.Rows.Count - 1
            ' The table argument is passed through, so each item's TableName is the caller's text
            ' rather than the stored MT_TABLE.
            Add(New UDF(table, DT.Rows(counter)))
        Next

    End Sub

#End Region

#Region "Method"

    ''' <summary>
    ''' Relies on getUDF finding a match; for an unknown name getUDF returns Nothing and reading
    ''' FieldName then throws NullReferenceException.
    ''' </summary>
    Public Function getUDFFieldName(ByVal name As String) As String
        Return getUDF(name).FieldName
    End Function

    ''' <summary>
    ''' Linear search that returns the first item whose FieldName, the derived underscore form,
    ''' equals name. A caption such as "Credit Limit" does not match, and no match returns Nothing.
    ''' </summary>
    Public Function getUDF(ByVal name As String) As IUDF
        Dim ledgUDF As IUDF
        For Each ledgUDF In Me
            If ledgUDF.FieldName = name Then
                Return ledgUDF
            End If
        Next
        Return Nothing
    End Function

#End Region

End Class

''' <summary>
''' Applies column definitions to the database. Each public operation stores its argument in mUDF
''' first, and every query builder then reads that shared field, so the builders are valid only
''' inside a Save or Delete call.
''' </summary>
Public Class UDFHelper

#Region "Variable"

    Private mUDF As IUDF

#End Region

#Region "Property"

    ''' <summary>
    ''' Typed as the concrete UDF class, so the getter converts mUDF. An IUDF implementation that is
    ''' not a UDF fails with InvalidCastException when getFieldDefinitionString reaches for the type
    ''' text.
    ''' </summary>
    Private Property UDF() As UDF
        Get
            Return mUDF
        End Get
        Set(ByVal value As UDF)
            mUDF = value
        End Set
    End Property

#End Region

#Region "Query Preparation Method"

    ''' <summary>
    ''' For table Ledger and a 40-character column named CREDIT_LIMIT this gives "ALTER TABLE
    ''' [Ledger] ADD [CREDIT_LIMIT] nvarchar(40)".
    ''' </summary>
    Private Function getAddNewFieldQuery() As String

        Return "ALTER TABLE " & QuoteIdentifier(mUDF.TableName) & " ADD " & getFieldDefinitionString()

    End Function

    ''' <summary>
    ''' Builds the same definition as the add query, but with MODIFY in place of ADD.
    ''' </summary>
    Private Function getModifyFieldQuery() As String

        Return "ALTER TABLE " & QuoteIdentifier(mUDF.TableName) & " MODIFY " & getFieldDefinitionString()

    End Function

    ''' <summary>
    ''' Drops by the derived field name; for the example above this gives "ALTER TABLE [Ledger] DROP
    ''' [CREDIT_LIMIT]".
    ''' </summary>
    Private Function getDeleteFieldQuery() As String

        Return "ALTER TABLE " & QuoteIdentifier(mUDF.TableName) & " DROP " & QuoteIdentifier(mUDF.FieldName)

    End Function

    Private Function getFieldDefinitionString() As String

        ' Calling getFieldDataTypeString through the UDF property also refreshes that object's
        ' FieldDataTypeString cache.
        Return QuoteIdentifier(mUDF.FieldName) & " " & UDF.getFieldDataTypeString(mUDF.FieldDataType)

    End Function

    Private Function QuoteIdentifier(ByVal name As String) As String

        ' Wraps the name in brackets and doubles any closing bracket inside it, so "a]b" becomes
        ' "[a]]b]". A Nothing name gives "[]".
        Return "[" & If(name, String.Empty).Replace("]", "]]") & "]"

    End Function

#End Region

#Region "Complete Operation in Database"

    ''' <summary>
    ''' Records the definition after the column exists. MT_PRIMARYID is not supplied, the numbers
    ''' are passed as text, and the data type is stored as its integer value.
    ''' </summary>
    Private Sub insertUDFDetails()
        Dim Obj As IUDF = mUDF

        CompanyConnect.insert("S_MST_UDF", New Dictionary(Of String, String) From {
            {"MT_TABLE", Obj.TableName}, {"MT_FIELD", Obj.FieldName}, {"MT_CAPTION", Obj.Caption},
            {"MT_FIELDSIZE", CStr(Obj.FieldSize)}, {"MT_FIELDDATATYPE", CStr(CInt(Obj.FieldDataType))},
            {"MT_DESCRIPTION", Obj.Description}, {"MT_DEFAULTVALUE", Obj.DefaultValue},
            {"MT_VALUELIST", Obj.ValueList}, {"MT_VALIDATESTRING", Obj.ValidationString}})
    End Sub

    Private Sub ModifyUDFDetails()
        Dim Obj As IUDF = mUDF

        ' Parameters bind by position: @p0 is Caption through @p6 ValidationString, and @p7 is
        ' PrimaryKey. The table and field name are not updated, so the row keeps the column it was
        ' created for.
        CompanyConnect.execute("UPDATE S_MST_UDF SET MT_CAPTION = @p0, MT_FIELDSIZE = @p1, MT_FIELDDATATYPE = @p2, MT_DESCRIPTION = @p3, MT_DEFAULTVALUE = @p4, MT_VALUELIST = @p5, MT_VALIDATESTRING = @p6 WHERE MT_PRIMARYID = @p7",
            Obj.Caption, Obj.FieldSize, CInt(Obj.FieldDataType), Obj.Description, Obj.DefaultValue, Obj.ValueList, Obj.ValidationString, Obj.PrimaryKey)
    End Sub

    Private Sub DeleteUDFDetails()
        Dim Obj As IUDF = mUDF

        ' Matches by PrimaryKey, which is 0 for an object that was never loaded from S_MST_UDF.
        CompanyConnect.execute("DELETE FROM S_MST_UDF WHERE MT_PRIMARYID = @p0", Obj.PrimaryKey)
    End Sub

#End Region

#Region "Implementation of Each Operation"

    Private Function CreateField() As Boolean
        ' The Boolean from execute is what Save and Delete use to decide whether to touch
        ' S_MST_UDF.
        Return CompanyConnect.execute(getAddNewFieldQuery)
    End Function

    Private Function ModifyField() As Boolean
        Return CompanyConnect.execute(getModifyFieldQuery)
    End Function

    Private Function DeleteField() As Boolean
        Return CompanyConnect.execute(getDeleteFieldQuery)
    End Function

#End Region

#Region "CURD Method"

    ''' <summary>
    ''' Alters the table first and inserts the definition only when the ALTER succeeds. A failed
    ''' ALTER therefore leaves no S_MST_UDF row describing a column that does not exist.
    ''' </summary>
    Public Sub Save(ByVal UDFData As IUDF)
        mUDF = UDFData
        If CreateField() = True Then
            insertUDFDetails()
        End If
    End Sub

    ''' <summary>
    ''' Drops the column first; its definition row is removed only if the drop succeeds, otherwise
    ''' both remain.
    ''' </summary>
    Public Sub Delete(ByVal UDFData As IUDF)
        mUDF = UDFData
        If DeleteField() = True Then
            DeleteUDFDetails()
        End If
    End Sub

    Public Sub Delete(ByVal TableName As String, ByVal FieldName As String)
        ' Loads the definition through the UDF lookup constructor, then runs the same
        ' drop-then-delete path as the other overload.
        mUDF = New UDF(TableName, FieldName)
        If Not IsNothing(UDF) Then
            Delete(UDF)
        End If
    End Sub

#End Region

End Class

#Region "XML"

''' <summary>
''' Builds master export files and runs master imports against the company that CompanyConnect is
''' connected to.
''' </summary>
<Serializable()> _
Public Class MasterXML

#Region "Constructor"
#End Region

#Region "Private Method"

    ''' <summary>
    ''' Reconnects only when CompanyConnect.CompanyLogo differs from the requested company, so
    ''' repeated imports for the same company reuse the open connection.
    ''' </summary>
    Private Sub OpenCompany(ByVal Company As String)
        ' Connect to the database if not already connected to it
        If CompanyConnect.CompanyLogo <> Company Then
            CompanyConnect.connect(Company)
        End If
    End Sub

    Private Function XMLHeader() As String

        ' A leading XML comment followed by the ENVELOPE root, opened down to REQUESTDATA, which
        ' XMLFooter closes in reverse order. The company static variable is the fixed text "Sample
        ' Company" whatever company is connected.
        Return ("<!--//Starting of XML for Ledger Master Import function //-->" & _
           "<ENVELOPE> " & _
           "<HEADER> " & _
           "<TALLYREQUEST>Import Data</TALLYREQUEST> " & _
           "</HEADER> " & _
           "<BODY> " & _
           "<IMPORTDATA> " & _
           "<REQUESTDESC> " & _
           "<REPORTNAME>All Masters</REPORTNAME> " & _
           "<STATICVARIABLES> " & _
           "<SVCURRENTCOMPANY>Sample Company</SVCURRENTCOMPANY> " & _
           "</STATICVARIABLES> " & _
           "</REQUESTDESC> " & _
           "<REQUESTDATA>")

    End Function

    Private Function XMLFooter() As String
        Return ("</REQUESTDATA> " & _
          "</IMPORTDATA> " & _
          "</BODY> " & _
        "</ENVELOPE> ")
    End Function


    Private Function AllBrand() As String
        ' Each All* helper builds a fresh eHierarchy for the current CompanyConnect.Company and
        ' returns that kind's exported XML fragment. The file builders concatenate these fragments
        ' between the header and footer.
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllBrand()
    End Function

    Private Function AllManufacturer() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllManufacturer()
    End Function

    Private Function AllWarranty() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllWarranty()
    End Function

    Private Function AllTender() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllTender()
    End Function


    Private Function AllUnitOfMeasure() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllUnitOfMeasure()
    End Function

    Private Function AllCurrency() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllCurrency()
    End Function

    Private Function AllCostCategory() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllCostCategory()
    End Function

    Private Function AllCostCentre() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllCostCentre()
    End Function

    Private Function AllCostCentreClass() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllCostCentreClass()
    End Function

    Private Function AllGroup() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllGroup()
    End Function

    Private Function AllGodown() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllGodown()
    End Function

    Private Function AllPriceLevel() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllPriceLevel()
    End Function

    Private Function AllLedger() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllLedger()
    End Function

    Private Function AllStockCategory() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllStockCategory()
    End Function

    Private Function AllStockGroup() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllStockGroup()
    End Function
    Private Function AllExciseTypeOfDuty() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllExciseTypeOfDuty()
    End Function

    Private Function AllStockItems() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllStockItem()
    End Function

    Private Function AllItemAttribute() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllItemAttribute()
    End Function

    Private Function AllVoucherTypes() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllVoucherType()
    End Function

    Private Function AllBudget() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllBudget()
    End Function

    Private Function AllScenario() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllScenario()
    End Function

    Private Function AllState() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllState()
    End Function

    Private Function AllTaxClassification() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllTaxClassification()
    End Function

    Private Function AllServiceCategory() As String
        Return New eHierarchy(Nothing, CompanyConnect.Company).ExportAllServiceCategory()
    End Function

#End Region

#Region "Shared Method"

    ''' <summary>
    ''' Writes one file per call. The State, TaxClassification and ServCategory values all produce
    ''' the same statutory file, and an eMaster value not listed writes nothing.
    ''' </summary>
    Public Sub Export(ByVal ExportType As eMaster, ByVal fileName As String)
        Select Case ExportType
            Case eMaster.Brand : BrandXML(fileName)
            Case eMaster.Manufacturer : ManufacturerXML(fileName)
            Case eMaster.Warranty : WarrantyXML(fileName)
            Case eMaster.Tender : TenderXML(fileName)
            Case eMaster.UnitOfMeasure : UnitOfMeasureXML(fileName)
            Case eMaster.Currency : CurrencyXML(fileName)
            Case eMaster.CostCategory : CostCategoryXML(fileName)
            Case eMaster.CostCentre : CostCentreXML(fileName)
            Case eMaster.CostCentreClass : CostCentreClassXML(fileName)
            Case eMaster.Group : GroupXML(fileName)
            Case eMaster.Godown : GodownXML(fileName)
            Case eMaster.PriceLevel : PriceLevelXML(fileName)
            Case eMaster.Ledger : LedgerXML(fileName)
            Case eMaster.StockCategory : StockCategoryXML(fileName)
            Case eMaster.StockGroup : StockGroupXML(fileName)
            Case eMaster.ExciseTypeOfDuty : ExciseTypeOfDutyXML(fileName)
            Case eMaster.StockItem : StockItemXML(fileName)
            Case eMaster.ItemAttribute : ItemAttributeXML(fileName)
            Case eMaster.VoucherType : VoucherTypeXML(fileName)
            Case eMaster.Budget : BudgetXML(fileName)
            Case eMaster.Scenario : ScenarioXML(fileName)
            Case eMaster.AllAccountingMasters : AllAccountingMasterXML(fileName)
            Case eMaster.AllInventoryMasters : AllInventoryMasterXML(fileName)
            Case eMaster.AllMasters : AllMasterXML(fileName)
            Case eMaster.State : StatutoryMasterXML(fileName)
            Case eMaster.TaxClassification : StatutoryMasterXML(fileName)
            Case eMaster.ServCategory : StatutoryMasterXML(fileName)

        End Select
    End Sub

#End Region

#Region "Individual XML"

    ''' <summary>Writes an export's XML text to its output file (replacing the file).</summary>
    Private Sub FileStream(ByVal outputFilename As String, ByVal xml As String)
        ' Encoding.UTF8 makes WriteAllText put a byte order mark at the start of the file.
        System.IO.File.WriteAllText(outputFilename, xml, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Each single-kind builder follows the same pattern: header, one fragment, footer, then a full
    ''' overwrite of the output file.
    ''' </summary>
    Private Sub BrandXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllBrand()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub ManufacturerXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllManufacturer()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub WarrantyXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllWarranty()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub ExciseTypeOfDutyXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllExciseTypeOfDuty()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub TenderXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllTender()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub UnitOfMeasureXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllUnitOfMeasure()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub CurrencyXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllCurrency()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub PriceLevelXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllPriceLevel()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub GroupXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllGroup()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub LedgerXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllLedger()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    ''' <summary>
    ''' Unlike its neighbours this builder is public, so callers can produce a cost category file
    ''' without going through Export.
    ''' </summary>
    Public Sub CostCategoryXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllCostCategory()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub CostCentreXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllCostCentre()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub CostCentreClassXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllCostCentreClass()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub GodownXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        XML = XML + AllGodown()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub StockCategoryXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllStockCategory()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub StockGroupXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllStockGroup()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub StockItemXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllStockItems()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub ItemAttributeXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllItemAttribute()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub VoucherTypeXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllVoucherTypes()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub BudgetXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllBudget()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub ScenarioXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        XML = XML + AllScenario()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

#End Region

#Region "Combined XML"


    Private Sub AllAccountingMasterXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        ' Places six kinds inside one REQUESTDATA, in this order: ledgers, groups, cost
        ' categories, cost centres, budgets, scenarios.
        XML = XML + AllLedger() & AllGroup() & AllCostCategory() & AllCostCentre() & AllBudget() & AllScenario()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub


    Private Sub AllInventoryMasterXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        ' Inventory export covers only stock items and voucher types.
        XML = XML + AllStockItems() & AllVoucherTypes()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub

    Private Sub AllMasterXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()
        ' Concatenates 18 fragments, each from its own eHierarchy instance. Budgets, scenarios and
        ' the statutory kinds are not included.
        XML = XML + _
        AllBrand() & AllManufacturer() & AllWarranty() & AllTender() & AllUnitOfMeasure() & AllCurrency() & _
        AllCostCategory() & AllCostCentre() & AllCostCentreClass() & AllGroup() & AllGodown() & _
        AllPriceLevel() & AllLedger() & AllStockCategory() & AllStockGroup() & AllExciseTypeOfDuty() & AllStockItems() & AllVoucherTypes()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)

    End Sub

    Public Sub StatutoryMasterXML(ByVal OutputFilename As String)
        Dim XML As String
        XML = String.Empty

        XML = XMLHeader()

        ' States come before tax classifications in the file.
        XML = XML + AllState()
        XML = XML + AllTaxClassification()

        XML = XML + XMLFooter()
        FileStream(OutputFilename, XML)
    End Sub
#End Region

#Region "ImportMaster"


    ''' <summary>
    ''' Wraps the caller's XML in REQUESTDATA with a static-variable block. fetchMaster runs before
    ''' OpenCompany, so that block names whichever company was connected beforehand. Environment
    ''' skips STATICVARIABLES anyway, so the import is driven only by the caller's elements.
    ''' Malformed XML makes ImportData throw before anything is written.
    ''' </summary>
    Public Sub ImportUnitOfMeasure(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
              "<STATICVARIABLES>" & fetchMaster() & _
              "</STATICVARIABLES>" & _
              XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))

    End Sub

    ''' <summary>
    ''' Same sequence as ImportUnitOfMeasure; the master kind is decided by the element tags in XML,
    ''' not by this method's name.
    ''' </summary>
    Public Sub ImportCurrency(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
              "<STATICVARIABLES>" & fetchMaster() & _
              "</STATICVARIABLES>" & _
              XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    ''' <summary>
    ''' Identical flow to the other Import methods: build the body, connect, parse, then process.
    ''' </summary>
    Public Sub ImportGroup(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
              "<STATICVARIABLES>" & fetchMaster() & _
              "</STATICVARIABLES>" & _
              XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    ''' <summary>
    ''' A ledger request runs through the same generic Environment as every other kind.
    ''' </summary>
    Public Sub ImportLedger(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportCostCategory(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportCostCentre(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))

    End Sub

    Public Sub ImportGodown(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"

        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportStockCategory(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportStockGroup(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportStockItem(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    Public Sub ImportVoucherType(ByVal Company As String, ByVal XML As String)
        Dim IPro As IProcess
        Dim body As String
        body = "<REQUESTDATA>" & _
               "<STATICVARIABLES>" & fetchMaster() & _
               "</STATICVARIABLES>" & _
               XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
    End Sub

    ''' <summary>
    ''' Adds the caller's company name as a first SVCURRENTCOMPANY, inserted as raw text, so a name
    ''' containing &lt; or &amp; makes XElement.Parse throw. Returns True whenever no exception is
    ''' raised.
    ''' </summary>
    Public Function ImportAllMasters(ByVal Company As String, ByVal XML As String) As Boolean
        Dim IPro As IProcess
        Dim body As String
        Dim request As String
        request = Company.ToConstantName()
        body = "<REQUESTDATA>" & _
              "<STATICVARIABLES>" & "<SVCURRENTCOMPANY>" & Company & "</SVCURRENTCOMPANY>" & fetchMaster() & _
              "</STATICVARIABLES>" & _
              XML & "</REQUESTDATA>"
        OpenCompany(Company)
        IPro = New Environment()
        IPro.Process(ImportData(body))
        Return True
    End Function


#Region "From Import PBD"

    Private Sub ImportUnitOfMeasure(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("CURRENCYSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While
    End Sub

    Private Sub ImportCurrency(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("CURRENCYSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportGroup(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("GROUPSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportLedger(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("LEDGERSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current

        End While
    End Sub

    Private Sub ImportCostCategory(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("COSTCATEGORYSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportCostCentre(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("COSTCENTRESTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportGodown(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("GODOWNSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportStockCategory(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("STOCKCATEGORYSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportStockGroup(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("STOCKGROUPSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportStockItem(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("STOCKITEMSTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

    Private Sub ImportVoucherType(ByVal mainIter As System.Xml.XPath.XPathNodeIterator)
        Dim mainNav As XPath.XPathNavigator
        Dim sNode As XPath.XPathNavigator

        sNode = mainIter.Current.Clone
        mainIter = sNode.SelectChildren("VOUCHERTYPESTATE", String.Empty)
        While mainIter.MoveNext
            mainNav = mainIter.Current
        End While

    End Sub

#End Region

#End Region

#Region " Import engine "
    ''' <summary>The static variables of a master import: the company connected at the time.</summary>
    Private Function fetchMaster() As String
        ' XElement escapes the company text, and a Nothing company yields an element with empty
        ' content.
        Return New XElement("SVCURRENTCOMPANY", If(CompanyConnect.Company, "")).ToString()
    End Function

    ''' <summary>The import request of the REQUESTDATA text.</summary>
    Private Function ImportData(ByVal body As String) As XElement
        ' Parse needs a single root element; every body built above has REQUESTDATA as its root.
        Return XElement.Parse(body)
    End Function

    ''' <summary>
    ''' Brings the records of a request into the connected company: each element whose tag is a
    ''' master kind (as eHierarchy exports them) becomes a row of that kind's table, or updates the
    ''' stored master it matches (CompanyConnect.import), its child elements the columns; other
    ''' elements (wrappers) are looked into.
    ''' </summary>
    Private Class Environment
        Implements IProcess

        ''' <summary>
        ''' Visits only the direct children of REQUESTDATA, skipping the static-variable block, and
        ''' hands each one to Import.
        ''' </summary>
        Public Sub Process(ByVal request As XElement) Implements IProcess.Process
            For Each x As XElement In request.Elements()
                If x.Name.LocalName <> "STATICVARIABLES" Then Import(x)
            Next
        End Sub

        ''' <summary>
        ''' When eHierarchy.TableOf knows the tag, the element is one record; otherwise it is
        ''' treated as a wrapper and its children are searched recursively. For example, with a
        ''' known LEDGER tag, a child OPENING_x0020_BALANCE is decoded to the key "OPENING BALANCE".
        ''' </summary>
        Private Sub Import(ByVal x As XElement)
            Dim table As String = eHierarchy.TableOf(x.Name.LocalName)
            If table Is Nothing Then
                For Each child As XElement In x.Elements()
                    Import(child)
                Next
                Return
            End If
            ' Keys ignore case, so NAME and Name set the same column, and a repeated child tag
            ' keeps its last value.
            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each c As XElement In x.Elements()
                ' c.Value joins all descendant text, so a child that has elements of its own is
                ' flattened into a single string.
                values(System.Xml.XmlConvert.DecodeName(c.Name.LocalName)) = c.Value
            Next
            CompanyConnect.import(table, values)
        End Sub
    End Class
#End Region

End Class

''' <summary>
''' Exports ledger and stock item lists as Excel templates, asking for a file when no path is given.
''' </summary>
Public Class ExportToExcel

    ''' <summary>
    ''' The file the current list was last exported to; empty until the user picks one.
    ''' </summary>
    Public strLoadPath As String = ""

    ''' <summary>The lists whose templates can be exported.</summary>
    Public Sub PopulateEntities(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit)
        ' These texts must match the checks in ExportToExcel exactly, because the selection is
        ' compared as plain strings.
        cmb.Properties.Items.Add("Ledger Master")
        cmb.Properties.Items.Add("Stock Item Master")
    End Sub

    ''' <summary>Forgets the stored file, so the next export of another list asks for one.</summary>
    Public Sub ResetPath()
        strLoadPath = ""
    End Sub

    ''' <summary>
    ''' Passes the control's Text on, so an empty text box leads to the save dialog.
    ''' </summary>
    Public Sub ExportToExcel(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit, ByVal txtPath As Control)
        ExportToExcel(cmb, txtPath.Text)
    End Sub

    ''' <summary>
    ''' Writes the selected list's template to path; an empty path asks for the file first (and
    ''' keeps it in strLoadPath).
    ''' </summary>
    Public Sub ExportToExcel(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit, ByVal path As String)
        ' Any other text, including an empty selection, shows a message and writes nothing.
        If cmb.Text <> "Ledger Master" AndAlso cmb.Text <> "Stock Item Master" Then
            MessageBox.Show("Select a list to Export.", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If String.IsNullOrEmpty(path) Then
            Using dlgSave As New SaveFileDialog
                dlgSave.Filter = "Excel Files (*.xls)|*.xls"
                dlgSave.Title = cmb.Text
                ' Suggests a name from the list: "Ledger Master" gives "LedgerTemplate.xls" and
                ' "Stock Item Master" gives "StockItemTemplate.xls".
                dlgSave.FileName = cmb.Text.Replace(" Master", "").Replace(" ", "") & "Template.xls"
                ' Cancelling the dialog returns before any file is written and leaves strLoadPath
                ' unchanged.
                If dlgSave.ShowDialog() <> DialogResult.OK Then Return
                path = dlgSave.FileName
            End Using
            ' Only a path chosen in the dialog is remembered; a path passed in by the caller is
            ' not stored.
            strLoadPath = path
        End If
        ' The check above leaves only two possible texts, so anything other than the ledger list
        ' here is the stock item list.
        If cmb.Text = "Ledger Master" Then CreateLedgerTemplate(path) Else CreateStockItemTemplate(path)
        ' Reached only after the template has been written; an exception during the write skips
        ' this message.
        MessageBox.Show("Export Completed!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Writes the ledger template to the given path: every ledger with the columns the import
    ''' (ImportFromExcel.ImportLedger) reads: name, group, bank details, narration, group, balance
    ''' type, opening balance and its date.
    ''' </summary>
    Public Sub CreateLedgerTemplate(ByVal path As String)
        Common.SaveDataTableAsExcelFile(GetLedgerDatatable(), path)

    End Sub

    ''' <summary>
    ''' The stock item template holds a single column of item names.
    ''' </summary>
    Public Sub CreateStockItemTemplate(ByVal path As String)
        Common.SaveDataTableAsExcelFile(GetStockItemDataTable(), path)
    End Sub

    Private Function GetLedgerDatatable() As DataTable
        Dim SqlStmt As New Text.StringBuilder
        Try
            ' The inner join keeps only ledgers that have a LEDGER row whose ID equals MNUMBER.
            ' The left join to [Group] leaves Group and Under null when no parent matches. Group
            ' and Under both carry the parent's name, and Bank is always NULL.
            SqlStmt.Append("select s.Lm_Name as '" & Common.UserSQLConstants.NAME & "', g.Name as 'Group', NULL as 'Bank', l.CreditAccCode as 'Account Code', l.CreditAccholder as 'Account Holder', l.CreditAccName as 'Account Name', l.IFSCode as 'IFS Code', l.Narration as 'Narration', g.Name as 'Under', l.BalanceType as 'Balance Type', l.OpeningBalance as 'Opening Balance', l.MajorOBEDate as 'Opening Date' from S_MST_LEDGER s join LEDGER l on l.ID = s.MNUMBER left join [Group] g on g.GroupID = l.ParentID ")
            Return CompanyConnect.getDataTable(SqlStmt.ToString)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function GetStockItemDataTable() As DataTable
        Dim SqlStmt As New Text.StringBuilder
        Try
            ' Aliased with the same NAME constant as the ledger query, so both templates share one
            ' name-column heading.
            SqlStmt.Append("select Name as '" & Common.UserSQLConstants.NAME & "' from tblStockItem ")
            Return CompanyConnect.getDataTable(SqlStmt.ToString)
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class

#End Region
