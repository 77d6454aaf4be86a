Imports BaseEntity = Analysis.PackageManagerAPI.BaseEntity
Imports BaseEntityCollection = Analysis.PackageManagerAPI.BaseEntityCollection
Imports System

Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils.Menu
Imports Syncfusion.XlsIO
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Resources
Imports log4net
''' <summary>
''' Reads rows of a worksheet into the session's tables (Table) and writes them and related masters through
''' DBMisc (Update). UpdateProgress is raised once per row with a percentage step.
''' </summary>
Public Class ImportFromExcel

#Region "Raise update event for progressbar"

    ''' <summary>
    ''' Progress is an increment to add, not a running total.
    ''' </summary>
    Public Event UpdateProgress(ByVal Progress As Integer)

    ' Define the logger.
    Private sLog As LogFile
#End Region

#Region "Code for stock item import"

    'this function imports the excel worksheet to database
    Public Function ImportStockItem(ByVal sheet As IWorksheet) As Boolean
        'raise expetion if the sheet is passed empty

        If sheet Is Nothing Then
            Throw New ArgumentNullException
        End If

        Dim RowCounter As Integer = 2 'intialise the starting rowcounter in excel to 2
        Dim blnImported As Boolean = False 'assume that it is not imported to database
        'the number of item rows, for the progress bar
        Dim iLast As Integer = sheet.Rows.Length - 1

        'now loop to check if the last valueor activecell value is not nothing
        'in each iteration take each value in activecell and check till we get nothing
        While RowCounter <= sheet.Rows.Length AndAlso Not (sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue = Nothing)
            'raise manully an event to update progress bar
            RaiseEvent UpdateProgress(CInt(100 / iLast))

            'creating instances of each row , along with creating the reference of other objects
            'When we will be creating StockItems, we have to create the reference of other objects
            Dim drStkItem As DataRow = Table("tblStockItem").NewRow()
            drStkItem("Name") = CStr(sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue)
            'an item the company has already is left as it is
            If FetchRow("tblStockItem", "Name", CStr(drStkItem("Name"))).RowState <> DataRowState.Detached Then
                RowCounter = RowCounter + 1
                Continue While
            End If
            drStkItem("Description") = CStr(sheet.Rows(RowCounter - 1).Range(1, 2).ExtendedValue)

            'check conditions to add the stockgroup value in database
            'not adding value if the textbox is empty
            If sheet.Rows(RowCounter - 1).Range(1, 3).ExtendedValue Is Nothing Then
                ' A required cell that is empty throws rather than skipping the row. Lookups
                ' already sent to Update, for this row and earlier ones, stay written.
                Throw New ConstraintException("Stock Group Cannot be empty in Excel File.")
            Else
                Dim DrStkGrp As DataRow = FetchStockGroupRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 3).ExtendedValue))
                DrStkGrp("Active") = True
                Update(DrStkGrp)
                drStkItem("StockGroupName") = sheet.Rows(RowCounter - 1).Range(1, 3).ExtendedValue
            End If

            'checking conditions for adding stock category group
            'val should be incremented

            'add the reference of stock category with drStkItem
            'checking if the stockgroup variable is not nothing
            If sheet.Rows(RowCounter - 1).Range(1, 4).ExtendedValue Is Nothing Then
                Throw New ConstraintException("Category Group Cannot be empty in Excel File.")
            Else
                Dim DrStkCatGrp As DataRow = FetchStockCategoryRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 4).ExtendedValue))
                DrStkCatGrp("Active") = True
                Update(DrStkCatGrp)
                drStkItem("StockCategoryName") = sheet.Rows(RowCounter - 1).Range(1, 4).ExtendedValue
            End If

            'creating the manufacture group
            If sheet.Rows(RowCounter - 1).Range(1, 5).ExtendedValue Is Nothing Then
                drStkItem("ManufacturerName") = Nothing
            Else
                Dim drMFGGrp As DataRow = FetchManufacturer(CStr(sheet.Rows(RowCounter - 1).Range(1, 5).ExtendedValue))
                drMFGGrp("Active") = True
                drStkItem("ManufacturerName") = sheet.Rows(RowCounter - 1).Range(1, 5).ExtendedValue
                Update(drMFGGrp)
            End If

            'defining the value for reordering level of stock item
            If sheet.Rows(RowCounter - 1).Range(1, 6).ExtendedValue <> Nothing Then
                drStkItem("ReorderLevel") = CDec(sheet.Rows(RowCounter - 1).Range(1, 6).ExtendedValue)
            Else
                Throw New ConstraintException("Please enter Reorder Level in Excel File")
            End If

            'initialising the units co-efficient value, opening rate, openingdate
            drStkItem("StockUOMCoefficient") = 1
            drStkItem("NumberOfUnits") = 0
            ' CBool turns an empty cell into False. Text that is not a Boolean throws.
            drStkItem("BatchApplicable") = CBool(sheet.Rows(RowCounter - 1).Range(1, 7).ExtendedValue)
            drStkItem("SerialApplicable") = False
            drStkItem("RateOfConversion") = 0

            'Pick unitofmeasurement, alternate unit and its value by activecell to add values to databsae

            'checking for unitofmeasure and adding to database
            Dim drUOM As DataRow = Table("tblUnitOfMeasurements").NewRow() 'creating a new reference of objTpdsStoreItem for unitofmeasure
            If sheet.Rows(RowCounter - 1).Range(1, 8).ExtendedValue Is Nothing Then
                Throw New ConstraintException("Unit of Measure Cannot be empty in Excel File.")
            Else
                'creating a new instance of a unit of measure
                drUOM = GenerateUnitOfMeasure(sheet.Rows(RowCounter - 1).Range(1, 8).ExtendedValue)
            End If

            'copying the drUOM to UnitOfmeasureRow 
            Dim UnitOfMeasureRow As DataRow = Table("tblUnitOfMeasurements").NewRow()

            UnitOfMeasureRow("Active") = drUOM("Active")
            UnitOfMeasureRow("AddNew") = drUOM("AddNew")
            UnitOfMeasureRow("UQC") = drUOM("UQC")
            UnitOfMeasureRow("UnitOfMeasure") = drUOM("UnitOfMeasure")
            UnitOfMeasureRow("BaseUnitID") = drUOM("BaseUnitID")
            UnitOfMeasureRow("AlternateUnitID") = drUOM("AlternateUnitID")
            UnitOfMeasureRow("CoefficientOfUnit") = drUOM("CoefficientOfUnit")
            UnitOfMeasureRow("sSymbol") = drUOM("sSymbol")
            UnitOfMeasureRow("Narration") = drUOM("Narration")
            'if unit of measure does not exist already then add and update to measure dataset
            If Table("tblUnitOfMeasurements").Select("sSymbol = '" & CStr(drUOM("sSymbol")).Replace("'", "''") & "'").Length() = 0 Then
                Table("tblUnitOfMeasurements").Rows.Add(UnitOfMeasureRow) 'update UnitofMeasureRow with new UnitOfMeasureRow
                Table("tblUnitOfMeasurements").AcceptChanges() 'accept the changes
                Update(UnitOfMeasureRow)  'update to the database
            End If

            ' The alternate unit block runs only when both the alternate unit (9) and the
            ' conversion (10) are filled. Otherwise the item gets ConversionRate 0 and no activate
            ' date.
            If Not sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue Is Nothing AndAlso Not sheet.Rows(RowCounter - 1).Range(1, 10).ExtendedValue Is Nothing Then

                'instance of the DB class varible and intialises the db object with 1 value
                Dim drAUOM As DataRow 'initialises a datarow object for units

                'same logic for feeding the contents as per objUOM
                If sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue Is Nothing Then
                    Throw New ConstraintException("Alternate Unit  Cannot be empty in Excel File.")
                Else
                    'check the condition for AlternateUnit not being empty and creating a unitofmeasure accordingly
                    'and add to database
                    drAUOM = GenerateUnitOfMeasure(CStr(sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue))
                End If

                'accessing the value from the alternate row of activecell and feeding to database

                'copy the values of drAUOM to AlternateUnitRow
                Dim AlternateUnitRow As DataRow = Table("tblUnitOfMeasurements").NewRow()

                'enforcing the value drAUOM in AlternateUnitRow
                AlternateUnitRow("Active") = drAUOM("Active")
                AlternateUnitRow("AddNew") = drAUOM("AddNew")
                AlternateUnitRow("UQC") = drAUOM("UQC")
                AlternateUnitRow("UnitOfMeasure") = drAUOM("UnitOfMeasure")
                AlternateUnitRow("BaseUnitID") = drAUOM("BaseUnitID")
                AlternateUnitRow("AlternateUnitID") = drAUOM("AlternateUnitID")
                AlternateUnitRow("CoefficientOfUnit") = drAUOM("CoefficientOfUnit")
                AlternateUnitRow("sSymbol") = drAUOM("sSymbol")
                AlternateUnitRow("Narration") = drAUOM("Narration")
                'updating the alternate unit to unitofmeasuredataset
                If Table("tblUnitOfMeasurements").Select("sSymbol = '" & CStr(drAUOM("sSymbol")).Replace("'", "''") & "'").Length() = 0 Then
                    Table("tblUnitOfMeasurements").Rows.Add(AlternateUnitRow)
                    Table("tblUnitOfMeasurements").AcceptChanges()
                    Update(AlternateUnitRow) 'update to the database
                End If

                'lets have a instance of alternateunit
                Dim DrAlternateUnit As DataRow = Table("AlternateUnits").NewRow() 'drAlternateUnit instance of object TpdsStoreItem
                DrAlternateUnit("ConversionForBase") = CDec(sheet.Rows(RowCounter - 1).Range(1, 10).ExtendedValue)
                DrAlternateUnit("ReorderValue") = 0
                DrAlternateUnit("BaseUnit") = CStr(sheet.Rows(RowCounter - 1).Range(1, 8).ExtendedValue)
                DrAlternateUnit("AlternateUnit") = CStr(sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue)
                drStkItem("UOM") = ""
                Update(DrAlternateUnit)
                ' ActivateOn is only read when an alternate unit is present. CDate throws if
                ' column 11 is empty or not a date.
                drStkItem("ActivateOn") = CDate(sheet.Rows(RowCounter - 1).Range(1, 11).ExtendedValue)
            Else
                drStkItem("ConversionRate") = 0
                drStkItem("UOM") = ""
            End If

            drStkItem("CreatedOn") = Date.Now
            drStkItem("CreatedBy") = Environment.UserName
            drStkItem("ModifiedOn") = Date.Now
            drStkItem("ModifiedBy") = Environment.UserName

            'Reading the value of vat string for purchase/retail values
            Dim drTax As DataRow
            If sheet.Rows(RowCounter - 1).Range(1, 14).ExtendedValue Is Nothing Then
                Throw New ConstraintException("Vat Class cannot be empty")
            Else
                drTax = FetchVatClass(CStr(sheet.Rows(RowCounter - 1).Range(1, 14).ExtendedValue))
                drTax("Active") = True
                Update(drTax)
            End If
            ' drTax is always assigned here, because an empty column 14 throws before this line.
            drStkItem("Tax_ID") = drTax("Tax_ID")
            drStkItem("TaxName") = drTax("TaxName")

            drStkItem("HSCode") = CStr(sheet.Rows(RowCounter - 1).Range(1, 12).ExtendedValue)

            ' Any failure assigning column 13 is swallowed, so a bad or empty cell leaves
            ' SubItemOf unset without stopping the import.
            Try
                drStkItem("SubItemOf") = sheet.Rows(RowCounter - 1).Range(1, 13).ExtendedValue
            Catch ex As Exception
            End Try

            Table("tblStockItem").Rows.Add(drStkItem) : Update(drStkItem)
            Table("tblStockItem").AcceptChanges()

            RowCounter = RowCounter + 1
        End While

        blnImported = True
        Return blnImported
    End Function
    'defining functions to generate unit of measure
    Private Function GenerateUnitOfMeasure(ByVal symbolName As String) As DataRow
        Dim UOM As DataRow = FetchRow("tblUnitOfMeasurements", "sSymbol", symbolName)
        If UOM.RowState = DataRowState.Detached Then UOM("UnitOfMeasure") = symbolName
        Return UOM
    End Function
#End Region

#Region "Code for ledger"

    Public Function ImportLedger(ByVal sheet As IWorksheet) As Boolean
        If sheet Is Nothing Then
            Throw New ArgumentNullException
        End If
        'the list selected on the import form decides which ledger fields are filled
        Dim sEntity As String = ""
        ' The entity name is read from the open import form's combo (an MDI child is never
        ' Form.ActiveForm, which is its main window).
        Dim frmImport As frmImportFromExcel = Application.OpenForms.OfType(Of frmImportFromExcel)().FirstOrDefault()
        If frmImport IsNot Nothing Then sEntity = frmImport.cmbEntity.Text
        'initialise the base object with new instance of class
        'initialsise the starting value of rowcounter, it is incremeted by 1 if database addition is successfull
        Dim RowCounter As Integer = 2
        'assume that import is yet not completed
        Dim blnImported As Boolean = False
        'accessing the value from last row value of excel and updating its value to iLast variable
        Dim iLast As Integer = sheet.Rows.Length - 1
        'start the loop to repeatedly execute for add to database for each rowvalue till the last value
        While RowCounter <= sheet.Rows.Length AndAlso Not sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue Is Nothing
            'raise manully an event to update progress bar
            RaiseEvent UpdateProgress(CInt(100 / iLast))

            'creating a datarow for ledgerrow
            Dim drLed As DataRow = Table("Ledger").NewRow()
            'initializing ledger row variables
            drLed("Name") = CStr(sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue)
            'a ledger the company has already is left as it is
            If FetchRow("Ledger", "Name", CStr(drLed("Name"))).RowState <> DataRowState.Detached Then
                RowCounter = RowCounter + 1
                Continue While
            End If
            'creating instances of each row , along with creating the reference of other objects
            'When we will be creating Ledger, we have to create the reference of other objects
            'add the reference of stock category with drStkItem
            'checking if the stockgroup variable is not nothing
            If sheet.Rows(RowCounter - 1).Range(1, 2).ExtendedValue Is Nothing Then
                ' Column 2, the ledger group, is required for every ledger type.
                Throw New ConstraintException("Ledger Group cannot be blank, please Enter Ledger Group name in Excel File")
            Else
                'updating ledger group name to excel file after creating instances new row
                Dim drGrp As DataRow = FetchGroupRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 2).ExtendedValue))
                drGrp("Active") = True
                'if active then update it to the database
                Update(drGrp)
                drLed("ParentID") = FetchGroupRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 2).ExtendedValue))("GroupID")
            End If

            'Setting stock group and category group
            'creating the manufacture group when they are empty
            If sheet.Rows(RowCounter - 1).Range(1, 3).ExtendedValue Is Nothing Then
                drLed("CreditAccCode") = Nothing
                drLed("CreditAccholder") = Nothing
                drLed("CreditAccName") = Nothing
                drLed("IFSCode") = Nothing
            Else
                'if not updqate the values to excel same is for other sheet positions
                Dim drMfg As DataRow = FetchManufacturer(CStr(sheet.Rows(RowCounter - 1).Range(1, 3).ExtendedValue))
                drMfg("Active") = True
                Update(drMfg)
                drLed("CreditAccCode") = CStr(sheet.Rows(RowCounter - 1).Range(1, 4).ExtendedValue)
                drLed("CreditAccholder") = CStr(sheet.Rows(RowCounter - 1).Range(1, 5).ExtendedValue)
                drLed("CreditAccName") = CStr(sheet.Rows(RowCounter - 1).Range(1, 6).ExtendedValue)
                drLed("IFSCode") = CStr(sheet.Rows(RowCounter - 1).Range(1, 7).ExtendedValue)
            End If

            'add all other fields in drLed for active=true
            drLed("Narration") = ""
            If sheet.Rows(RowCounter - 1).Range(1, 8).ExtendedValue IsNot Nothing Then
                drLed("Narration") = CStr(sheet.Rows(RowCounter - 1).Range(1, 8).ExtendedValue)
            End If

            'if selected entity is ledger master
            If sEntity = "Ledger Master" Then
                'initializes the datarow with the activecell value column
                Dim drGrp As DataRow = FetchGroupRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue))
                drGrp("Active") = True
                Update(drGrp)
                ' For Ledger Master, column 9 overrides the group taken from column 2.
                drLed("ParentID") = FetchGroupRow(CStr(sheet.Rows(RowCounter - 1).Range(1, 9).ExtendedValue))("GroupID")
                drLed("VchType") = 3
                drLed("BalanceType") = CInt(sheet.Rows(RowCounter - 1).Range(1, 10).ExtendedValue)

                'if not balancetype is set to 0 then cast the value of activecell as integer
                If sheet.Rows(RowCounter - 1).Range(1, 10).ExtendedValue <> Nothing Then
                    drLed("BalanceType") = CInt(sheet.Rows(RowCounter - 1).Range(1, 10).ExtendedValue)
                Else
                    drLed("BalanceType") = 0
                End If

                'if openingbalance is not nothing then add the activecell value(0) to it
                If sheet.Rows(RowCounter - 1).Range(1, 11).ExtendedValue <> Nothing Then
                    drLed("OpeningBalance") = CDec(sheet.Rows(RowCounter - 1).Range(1, 11).ExtendedValue)
                Else
                    drLed("OpeningBalance") = 0
                End If
                drLed("MajorOBEDate") = DBNull.Value

                'if the opening date cell is not empty then fetch value from activecell nad feed it to drLed
                If sheet.Rows(RowCounter - 1).Range(1, 12).ExtendedValue IsNot Nothing Then
                    drLed("MajorOBEDate") = CDate(sheet.Rows(RowCounter - 1).Range(1, 12).ExtendedValue)
                Else
                    drLed("MajorOBEDate") = DBNull.Value
                End If
            End If
            drLed("Active") = True
            drLed("AddlDetails") = Nothing
            If sEntity = "Ledger Master" Then
                ' Only Ledger Master draws an auto code number. Other ledger types leave CodeNo as
                ' the new row has it.
                drLed("CodeNo") = CStr(db.ExecuteQueryReturnField("SELECT ISNULL(MAX(CodeNo), 0) + 1 FROM Ledger"))
            End If
            drLed("Tax_ID") = "0"
            drLed("CreatedOn") = Date.Now
            drLed("CreatedBy") = Environment.UserName
            drLed("ModifiedOn") = Date.Now
            drLed("ModifiedBy") = Environment.UserName

            'merging drLed with objTpdsFs Dataset
            Table("Ledger").Rows.Add(drLed)
            'covert back the activecell value of drLed to a new instance of drTemp
            Dim drTemp As DataRow = Table("Ledger").Rows(0)

            'send the value of drTemp datarow to importdatalegder function
            If PopulateImportDataLedger(sheet, sEntity, drTemp, drLed) = False Then
                MessageBox.Show("Import Failed. Please check the data in Excel!", "Inventory", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Function returns False, the Boolean default. The caller then shows its own
                ' failure message after this one, and remaining rows are skipped.
                Exit Function
            End If
            RowCounter = RowCounter + 1
        End While
        blnImported = True
        Return blnImported
    End Function

#End Region
#Region "Lists"

    ''' <summary>The lists the import screen can read; the screen dispatches on these names.</summary>
    Public Sub PopulateEntities(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit)
        cmb.Properties.Items.AddRange(New Object() {"Stock Item Master", "Stock Group Master", "Ledger Master", _
            "Ledger Opening", "Sub Ledger Master", "Third Ledger Master"})
    End Sub

    ''' <summary>
    ''' Imports a list of names (column 1, from row 2) into the master the list names; False when
    ''' the list has no such import or the sheet holds no names.
    ''' </summary>
    Public Function PopulateImportDataTable(ByVal sheet As IWorksheet, ByVal entity As String) As Boolean
        If sheet Is Nothing Then
            Throw New ArgumentNullException
        End If
        If entity <> "Stock Group Master" Then Return False
        Dim RowCounter As Integer = 2
        Dim iLast As Integer = sheet.Rows.Length - 1
        While RowCounter <= sheet.Rows.Length AndAlso sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue IsNot Nothing
            RaiseEvent UpdateProgress(CInt(100 / iLast))
            ' A name the company does not have yet becomes a top-level stock group (ParentID 0).
            Dim drStkGrp As DataRow = FetchRow("StockGroup", "Name", CStr(sheet.Rows(RowCounter - 1).Range(1, 1).ExtendedValue))
            If drStkGrp.RowState = DataRowState.Detached Then drStkGrp("ParentID") = 0
            Update(drStkGrp)
            RowCounter = RowCounter + 1
        End While
        Return RowCounter > 2
    End Function

#End Region
#Region "Data helpers"
    Private ReadOnly db As New DBMisc
    Private ReadOnly Tables As New DataSet

    ''' <summary>The session's table of that name, filled from the database.</summary>
    Private Function Table(ByVal name As String) As DataTable
        If Not Tables.Tables.Contains(name) Then
            Dim dt As DataTable = db.GetDataTableSQL("SELECT * FROM [" & name & "]")
            dt.TableName = name
            Tables.Tables.Add(dt)
        End If
        Return Tables.Tables(name)
    End Function

    ''' <summary>The stored row whose keyColumn is value, or a new (detached) row carrying it.</summary>
    Private Function FetchRow(ByVal name As String, ByVal keyColumn As String, ByVal value As String) As DataRow
        Dim dt As DataTable = db.GetDataTableSQL("SELECT * FROM [" & name & "] WHERE [" & keyColumn & "] = @p0", value)
        If dt.Rows.Count > 0 Then Return dt.Rows(0)
        Dim dr As DataRow = Table(name).NewRow()
        dr(keyColumn) = value
        Return dr
    End Function

    Private Function FetchStockGroupRow(ByVal name As String) As DataRow
        Return FetchRow("StockGroup", "Name", name)
    End Function

    Private Function FetchStockCategoryRow(ByVal name As String) As DataRow
        Return FetchRow("tblStockCategory", "Name", name)
    End Function

    Private Function FetchManufacturer(ByVal name As String) As DataRow
        Return FetchRow("tblManufacturer", "Name", name)
    End Function

    Private Function FetchGroupRow(ByVal name As String) As DataRow
        Return FetchRow("Group", "Name", name)
    End Function

    Private Function FetchVatClass(ByVal name As String) As DataRow
        Return FetchRow("Taxes", "TaxName", name)
    End Function

    ''' <summary>Inserts a row of a session table into the database (the columns it fills); rows fetched as stored stay as they are.</summary>
    Private Sub Update(ByVal row As DataRow)
        If row.Table.DataSet IsNot Tables Then Return
        Dim cols As New List(Of String), vals As New List(Of Object), ps As New List(Of String)
        For Each c As DataColumn In row.Table.Columns
            If Not c.AutoIncrement AndAlso Not IsDBNull(row(c)) Then cols.Add("[" & c.ColumnName & "]") : ps.Add("@p" & vals.Count) : vals.Add(row(c))
        Next
        db.ExecSQLQuery("INSERT INTO [" & row.Table.TableName & "] (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", ps) & ")", vals.ToArray())
    End Sub

    ''' <summary>Stores the imported ledger row; False when it cannot be stored.</summary>
    Private Function PopulateImportDataLedger(ByVal sheet As IWorksheet, ByVal sEntity As String, ByVal drTemp As DataRow, ByVal drLed As DataRow) As Boolean
        Try
            Update(drLed)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
End Class
