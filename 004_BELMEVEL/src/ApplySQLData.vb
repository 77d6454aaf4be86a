' Recomputes derived values in the destination database. Update runs three independent steps in a
' fixed order. First it gathers the names of items flagged for commission into the master-setting
' row. Then it rewrites SEQUENCE1 of the voucher reverse-sequence rows from their IDs. Last it
' works out each ledger's balance over the period from gFromDate to gToDate. Each step opens its
' own ADODB connection from gCon.GetDestinationProvider and GetDatabase, so they share nothing but
' the database. The private table helpers read column layouts from the cTarget catalog into
' FieldSQL objects, and TableSQL turns a set of those into CREATE TABLE and ALTER TABLE text.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Public Class UpdateSQLDatabase
    Inherits BaseUpdateData


    Dim cSource As ADOX.CatalogClass
    ''' <summary>
    ''' ADOX catalog of the destination database. CreateTable, DropTable, AddRecordsToTable,
    ''' UpdateData and AddNewDataInTable look tables and columns up in it by name, so it must hold
    ''' that database's catalog before they run.
    ''' </summary>
    Dim cTarget As ADOX.CatalogClass
   


    ''' <summary>
    ''' Calls the three steps in this order. sDataLocation is not passed to them; each finds the
    ''' database through GetDatabase.
    ''' </summary>
    Public Overrides Sub Update(ByVal sDataLocation As String)


        UpdateItemForCommission()
        UpdateSequenceFieldOfVoucherType()
        UpdateLedgerClosingBalanceTable()
    End Sub

#Region "Updating ItemForComission Column from Item Table to MasterSetting table in the SQL Server "
    ''' <summary>
    ''' Stores the names of all items with ItemForCommission set in the ITEMFORCOMMISSION column of
    ''' every SQL_MASTERSETTING row, since the UPDATE has no WHERE. Names come in whatever order the
    ''' query returns them, as there is no ORDER BY. With no flagged item strIFC stays Nothing, and
    ''' the concatenation gives the column empty text.
    ''' </summary>
    Private Sub UpdateItemForCommission()
        Dim cnTarget As New ADODB.Connection
        Dim UpdateQry As String
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)
        Dim rsItem As New ADODB.Recordset
        Dim strIFC As String


        Dim ifcItemRs As New ADODB.Recordset

        rsItem.Open("SELECT * FROM SQL_ITEM WHERE ItemForCommission = true", cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        With rsItem
            Do While Not .EOF
                ' The first name starts the list bare and every later one is preceded by ',' so
                ' quotes sit only between names, never at the ends.
                If strIFC <> "" Then
                    strIFC = strIFC & "','" & !NAME.Value
                Else
                    strIFC = !NAME.Value
                End If
                .MoveNext()
            Loop
        End With
        ' Every quote is doubled for the SQL literal, the separators included. For items Pen and
        ' Ink, strIFC is Pen','Ink and the literal is 'Pen'',''Ink', so Pen','Ink is what gets
        ' stored. A quote inside a name is doubled by the same call.
        UpdateQry = "UPDATE SQL_MASTERSETTING SET ITEMFORCOMMISSION = '" & Replace(strIFC, "'", "''") & "'"
        cnTarget.Execute(UpdateQry)

        rsItem.Close()
        cnTarget.Close()
      
    End Sub
#End Region

    ''' <summary>
    ''' Deletes orphan rows. For SQL_TSSUBCATEGORY these are rows whose CATEGORYMNUMBER matches no
    ''' SQL_TSCATEGORY.MNUMBER; for SQL_TSCATEGORY, rows whose FIRMMNUMBER matches no
    ''' SQL_TSSHOP.FIRMMNUMBER. Any other tName only opens and closes the connection. Cleaning
    ''' categories before subcategories also catches subcategories whose parent the first pass
    ''' removed.
    ''' </summary>
    Private Sub CheckChildRecords(ByVal tName As String)
        'This sub will check any duplicate Child without any Parent SQL_TSCATEGORY/SQL_TSSUBCATEGORY .............

        Dim cnTarget As New ADODB.Connection
        Dim sSql As String
        Dim tChild As ADOX.Table

        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)
        Dim rsChild As New ADODB.Recordset
        Dim rsMaster As New ADODB.Recordset
        Dim Deleteqry As String

        'To check if there is no SQL_TSSUBCATEGORY without any Parent Category Such Record should be deleted
        If tName = "SQL_TSSUBCATEGORY" Then
            sSql = "SELECT * FROM SQL_TSSUBCATEGORY WHERE SQL_TSSUBCATEGORY.CATEGORYMNUMBER Not In (SELECT SQL_TSCATEGORY.MNUMBER From SQL_TSCATEGORY)"
            rsChild.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
            Deleteqry = "DELETE * FROM SQL_TSSUBCATEGORY WHERE SQL_TSSUBCATEGORY.CATEGORYMNUMBER Not In (SELECT SQL_TSCATEGORY.MNUMBER From SQL_TSCATEGORY)"
            ' The SELECT only decides whether the DELETE runs. A RecordCount of -1, which ADO
            ' reports when a cursor cannot count, is not 0, so the DELETE runs then as well.
            If rsChild.RecordCount <> 0 Then
                cnTarget.Execute(Deleteqry)
            End If
            rsChild.Close()

        ElseIf tName = "SQL_TSCATEGORY" Then
            sSql = "SELECT * FROM SQL_TSCATEGORY WHERE SQL_TSCATEGORY.FIRMMNUMBER Not In (SELECT SQL_TSSHOP.FIRMMNUMBER FROM SQL_TSSHOP)"
            rsChild.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
            Deleteqry = "DELETE * FROM SQL_TSCATEGORY WHERE SQL_TSCATEGORY.FIRMMNUMBER Not In (SELECT SQL_TSSHOP.FIRMMNUMBER FROM SQL_TSSHOP)"
            If rsChild.RecordCount <> 0 Then
                cnTarget.Execute(Deleteqry)
            End If
            rsChild.Close()
        End If

        cnTarget.Close()
    End Sub

#Region "Updating  the SEQUENCE#"
    ''' <summary>
    ''' Walks SQL_VOUCHERREVERSESEQUENCE in MNUMBER order and leaves each visited row with SEQUENCE1
    ''' equal to its ID plus one; ID 7 gets 8. Each row is first set to 9999999 through its MNUMBER
    ''' and then to ID + 1 through its ID. When two rows share an MNUMBER, the later row's first
    ''' UPDATE sets the earlier one back to 9999999, so only the last of them keeps ID + 1.
    ''' </summary>
    Public Sub UpdateSequenceFieldOfVoucherType()
        Dim cnTarget As New ADODB.Connection
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim VoucherReverseSequenceQuery As String

        Dim rsVoucherType As New ADODB.Recordset
        With rsVoucherType
            .Open("SELECT * FROM SQL_VOUCHERREVERSESEQUENCE order by MNUMBER", cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
            Do While Not .EOF
                ' & "" turns a Null MNUMBER into empty text before its quotes are doubled; MNUMBER
                ' is compared as a quoted string.
                VoucherReverseSequenceQuery = "UPDATE SQL_VOUCHERREVERSESEQUENCE SET SEQUENCE1 =  9999999   Where MNUMBER = '" & Replace(!MNUMBER.Value & "", "'", "''") & "'"
                cnTarget.Execute(VoucherReverseSequenceQuery)
                ' + binds tighter than &, so ID + 1 is added as a number before it is joined in.
                ' ID is written unquoted and must be numeric.
                VoucherReverseSequenceQuery = "UPDATE SQL_VOUCHERREVERSESEQUENCE SET SEQUENCE1 =   " & !ID.Value + 1 & "   Where ID = " & !ID.Value
                cnTarget.Execute(VoucherReverseSequenceQuery)
                .MoveNext()
            Loop
        End With
        cnTarget.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Builds a one-item Collection holding a FieldSQL for colTarget. AutoIncrement is set when the
    ''' column's Datacreated property has Attributes 16, and PrimaryKey comes from the caller.
    ''' DataType is looked up in NewDataTable by the ADOX type and stays Nothing when that type is
    ''' absent. Nullable is always True.
    ''' </summary>
    Private Function LoopForField(ByVal colTarget As ADOX.Column, ByVal colSource As ADOX.Column, ByVal PK As Boolean) As Collection
        Dim fnew As FieldSQL
        Dim colValue As New Collection
        fnew = New FieldSQL
        fnew.Name = colTarget.Name
        If colTarget.Properties("Datacreated").Attributes = 16 Then
            fnew.AutoIncrement = True
        Else
            fnew.AutoIncrement = False
        End If

        fnew.PrimaryKey = PK
        fnew.DefinedSize = colTarget.DefinedSize
        If NewDataTable.ContainsKey(colTarget.Type) Then
            fnew.DataType = NewDataTable.Item(colTarget.Type)
        End If
        fnew.Nullable = True
        colValue.Add(fnew)
        Return colValue
    End Function
#Region "Sub to Add Records to the Final Table"
    ''' <summary>
    ''' Reads every row of tName and executes one INSERT INTO tName VALUES (...) per row. There is
    ''' no column list, so values follow the column order from LoopForFieldsWithoutTable and must
    ''' match the table's layout. DataType "87" values are quoted with inner quotes doubled, and
    ''' types containing "Datetime" are formatted with GetSysFormat("d") and quoted. The rest are
    ''' written as their ToString text, so a row O'Neil, 3 becomes ('O''Neil',3). Any exception ends
    ''' the loop silently, and rows already inserted stay.
    ''' </summary>
    Private Sub AddRecordsToTable(ByVal tName As String)
        Dim cnTarget As New ADODB.Connection
        Dim sSql As String
        Dim tMaster As ADOX.Table


        Dim colFields As Collection
        Dim fieldNumber As Integer
        Dim bfirst As Boolean

        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)
        Dim rsMaster As New ADODB.Recordset
        Dim rsChild As New ADODB.Recordset
        Dim sinsertData As String
        Dim ValueData As String

        sSql = "SELECT * FROM " & tName


        rsMaster.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
        tMaster = cTarget.Tables(tName)
        colFields = LoopForFieldsWithoutTable(tMaster)
        sinsertData = "Insert into " & tName
        ValueData = ""
        Try
            Do While Not rsMaster.EOF
                Dim j As Integer
                j = colFields.Count
                bfirst = True
                fieldNumber = 1
                For Each objField As FieldSQL In colFields
                    If bfirst = True Then
                        bfirst = False
                        ValueData = ValueData & "("
                    Else
                        ValueData = ValueData & ","
                    End If

                    If objField.DataType = "87" Then
                        'yah is string hai ab
                        ValueData = ValueData & "'" & rsMaster.Fields(objField.Name).Value.ToString.Replace("'", "''") & "'"
                    ElseIf InStr(objField.DataType, "Datetime") > 0 Then
                        'This is for DataType field
                        ValueData = ValueData & "'" & Format(rsMaster.Fields(objField.Name).Value.ToString, GetSysFormat("d")) & "'"
                    Else
                        ' A DBNull value gives empty text here, leaving a gap such as (5,) that
                        ' makes the statement fail and the Catch end the loop.
                        ValueData = ValueData & rsMaster.Fields(objField.Name).Value.ToString
                    End If
                    fieldNumber = fieldNumber + 1
                Next
                ' Wraps the row's value list into the full statement, for example Insert into T
                ' VALUES ('A',2).
                ValueData = sinsertData & " VALUES " & ValueData & ")"
                cnTarget.Execute(ValueData)
                rsMaster.MoveNext()
                ' records data to be insereted ....!
                ValueData = ""
            Loop
        Catch ex As Exception
        End Try

        rsMaster.Close()

        cnTarget.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Drops tName only when the cTarget catalog lists a table of that name, so an absent table
    ''' sends no DROP.
    ''' </summary>
    Private Sub DropTable(ByVal tName As String)
        Dim cnTarget As New ADODB.Connection
        Dim Table As ADOX.Table
        Dim DeleteQuery As String
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        For Each Table In cTarget.Tables
            If Table.Name = tName Then
                DeleteQuery = "DROP TABLE " & tName
                cnTarget.Execute(DeleteQuery)
            End If
        Next Table

        cnTarget.Close()
    End Sub
    ''' <summary>
    ''' Builds a TableSQL named tName from the columns of cTarget's table of that name and executes
    ''' its CREATE TABLE text. It then runs its ALTER TABLE ADD text when that is not empty. The
    ''' database is opened at sDataLocation rather than through GetDatabase.
    ''' </summary>
    Private Sub CreateTable(ByVal tName As String, ByVal sDataLocation As String)
        'Need to get the proper structure .....!
        'then add the table with the Proper Structure
        'Copy Data of the SQL_ITEM table in this table
        'Drop the SQL_ITEM Table
        'Rename the Copied table as SQL_ITEM   Done....

        Dim cnTarget As New ADODB.Connection
        Dim sSql As String
        Dim tMaster As ADOX.Table
        Dim Table As ADOX.Table
        Dim tType As String


        cnTarget.Open(GetDestinationProvider() & sDataLocation)
        Dim rsChild As New ADODB.Recordset
        Dim rsMaster As New ADODB.Recordset
        Dim rsDummyTable As New ADODB.Recordset

        sSql = "SELECT * FROM " & tName

        'To loop all the Catalog so that Define Table if found then Drop the New_ Table.....!
        'Drop this New_ SQL_ITEM
        rsMaster.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
        tMaster = cTarget.Tables(tName)


        rsDummyTable.Open(runModifiedSQLQuery(sSql), cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        Dim tNew As New TableSQL
        Dim colValue As New Collection

        tNew.Name = tName

        For Each Colfield As ADOX.Column In tMaster.Columns
            ' tMaster and cTarget.Tables(tName) are the same table, so both column arguments name
            ' the same column. A column becomes primary key only when its name equals
            ' SQL_MASTERSETTING_CHILD_FOREIGNKEY.
            tNew.Fields.Add(LoopForField(tMaster.Columns(Colfield.Name), cTarget.Tables(tName).Columns(Colfield.Name), (tMaster.Columns(Colfield.Name).Name = SQL_MASTERSETTING_CHILD_FOREIGNKEY)))
        Next
        Dim createQuery As String
        Dim alterQuery As String
        createQuery = tNew.ToString
        cnTarget.Execute(createQuery)
        alterQuery = tNew.CreateAlterAdd()
        ' CreateAlterAdd returns empty text when Fields holds nothing, and then no ALTER is sent.
        If Not alterQuery = "" Then
            cnTarget.Execute(alterQuery)
        End If

        rsMaster.Close()
        rsChild.Close()
        cnTarget.Close()
    End Sub

#Region "To Add the Data in the Table..."
    'To add the Data in the Table.....New Table aya hai newly created which doesn't contain any data therefore we need to add new data in it .....! 
    Private Sub AddNewDataInTable(ByVal targetTable As ADOX.Table, ByVal sDataLocation As String)
        Dim cnTarget As New ADODB.Connection
        Dim sSql As String
        Dim tChild As ADOX.Table

        cnTarget.Open(GetDestinationProvider() & sDataLocation)
        Dim rsChild As New ADODB.Recordset
        Dim rsMaster As New ADODB.Recordset

        Dim colFields As Collection
        Dim fieldNumber As Integer
        Dim bfirst As Boolean

        'Drop this New_ SQL_ITEM
        sSql = "SELECT * FROM " & targetTable.Name & " WHERE 1 <> 1"
        ' WHERE 1 <> 1 matches no row, so this recordset carries only the table's columns.
        rsMaster.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        colFields = LoopForFieldsWithoutTable(targetTable)
        For Each objField As FieldSQL In colFields
            fieldNumber = 1
            bfirst = True
            For Each Item As ADOX.Table In cTarget.Tables
                rsMaster = Nothing
                rsChild = Nothing
                If Item.Name = targetTable.Name Then
                    rsMaster = New ADODB.Recordset
                    rsMaster.Open(runModifiedSQLQuery("SELECT * FROM " & Item.Name & ""), cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
                    Do While Not rsMaster.EOF
                        With rsMaster
                            For Each Fieldss As ADODB.Field In rsMaster.Fields
                                'check  Fieldss.Name = objField.Name then extract the Data and store in a string for further processing...!
                                If Fieldss.Name = objField.Name Then
                                End If

                            Next Fieldss
                            .MoveNext()
                        End With
                    Loop
                    rsMaster.Close()

                End If
            Next
        Next

        rsMaster.Close()

        cnTarget.Close()
    End Sub
#End Region

    'This sub is for copying Password Column data to Pwd Column in MST_USER table
    Private Sub CopyDataofPasswordtoPwdColumn()
        Dim cnTarget As New ADODB.Connection
        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim SvPasswordQry, Enc_SvPasswordQry As String
        Dim EnPassword, EnusrPwdHash As String
        Dim rsPasswordChk As New ADODB.Recordset

        With rsPasswordChk
            ' Picks SQL_USER rows whose OTHERINFO does not appear as any non-null PWD in SQL_USER.
            ' For each one, the MST_USER row with the same NAME gets PWD from EncryptDecrypt and
            ' USERPWDHASH from Encrypt of that OTHERINFO. Both calls take "US" as second argument,
            ' and quotes are doubled in every literal.
            .Open("SELECT * FROM SQL_USER WHERE SQL_USER.OTHERINFO Not In (Select SQL_USER.PWD From SQL_USER WHERE SQL_USER.PWD Is Not Null)", cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
            Do While Not .EOF
                EnPassword = !OTHERINFO.Value.ToString
                EnusrPwdHash = Encrypt(!OTHERINFO.Value.ToString, "US")
                SvPasswordQry = "Update MST_USER set PWD = '" & Replace(EncryptDecrypt(EnPassword, "US"), "'", "''") & "',  USERPWDHASH = '" & Replace(EnusrPwdHash, "'", "''") & "'  WHERE MST_USER.NAME = '" & Replace(!NAME.Value & "", "'", "''") & "'"
                cnTarget.Execute(SvPasswordQry)
                .MoveNext()
            Loop
        End With
        cnTarget.Close()
    End Sub

#Region "Sub for Updating data in the Table....!"
    ''' <summary>
    ''' Copies values from the table named tName without its first four characters into tName,
    ''' pairing rows by position: source row n goes into target row n. Every column of tName except
    ''' ID and REPLICATIONTYPE is copied, so the source must have each of those column names. The
    ''' loop ends with the source, so the target needs at least as many rows. Nothing is copied when
    ''' RecordCount is below 1.
    ''' </summary>
    Private Sub UpdateData(ByVal tName As String)
        'check if the SQL_Table or Normal "ItemCode" = "SQL_ItemCode" then 
        'this will work only if The table name and The fields names are same....if it is not same then this is not the method ....
        'so better separate this sub ....
        Dim cnTarget As New ADODB.Connection
        cnTarget.Open(GetDestinationProvider() & GetDatabase)

        Dim rsSource As New ADODB.Recordset
        Dim rsTarget As New ADODB.Recordset

        Dim colFields As Collection
        Dim strModifiedQuery As String

        colFields = LoopForFieldsWithoutTable(cTarget.Tables(tName))
        rsTarget.Open(GetSql(tName), cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
        ' Mid from position 5 drops a four-character prefix, so SQL_LEDGER becomes LEDGER. The
        ' SELECT then passes through runModifiedSQLQuery before it runs.
        strModifiedQuery = runModifiedSQLQuery("SELECT * FROM " & Mid(tName, 5))
        rsSource.Open(strModifiedQuery, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)


        If rsSource.RecordCount >= 1 Then
            With rsSource
                .MoveFirst()
                rsTarget.MoveFirst()
            End With



            Do While Not rsSource.EOF
                For Each objField As FieldSQL In colFields


                    If objField.Name = "ID" Or objField.Name = "REPLICATIONTYPE" Then
                        'Do Nothing
                    Else
                        If objField.Name = "PASSWORD" Then
                            rsTarget.Fields("PASSWORD").Value = rsSource.Fields(objField.Name).Value
                        Else
                            rsTarget.Fields(objField.Name).Value = rsSource.Fields(objField.Name).Value
                        End If

                    End If


                Next
                rsTarget.MoveNext()
                rsSource.MoveNext()
            Loop
        End If
        rsTarget.Close()
        rsSource.Close()
    End Sub
#End Region

    
    'This sub is for deleting those Records which were Deleted in New Version.
#Region "Sub for Deleting Data in the Table...."
    ''' <summary>
    ''' Deletes every row of tName whose REPLICATIONTYPE equals INS_MASTERS, on a connection of its
    ''' own.
    ''' </summary>
    Private Sub DeleteReplication(ByVal tName As String, ByVal rsSource As ADODB.Recordset, ByVal rsTarget As ADODB.Recordset)
        Dim cnTarget As New ADODB.Connection
        cnTarget.Open(GetDestinationProvider() & GetDatabase)
        Dim UpdateQry As String
        UpdateQry = "DELETE * FROM " & tName & " WHERE REPLICATIONTYPE = '" & INS_MASTERS & "'"
        cnTarget.Execute(UpdateQry)
        cnTarget.Close()
    End Sub
#End Region

    Private Function GetSql(ByVal tName As String) As String
        Return "SELECT * FROM " & tName
    End Function

    ''' <summary>
    ''' Describes every column of tSource, in catalog order, as a FieldSQL. AutoIncrement comes from
    ''' the Datacreated property's Attributes being 16, and PrimaryKey from the column's
    ''' ISAUTOINCREMENT property. Size and NewDataTable type are taken as in LoopForField.
    ''' AddRecordsToTable, UpdateData and AddNewDataInTable take their column lists and order from
    ''' this.
    ''' </summary>
    Private Function LoopForFieldsWithoutTable(ByVal tSource As ADOX.Table) As Collection
        Dim fnew As FieldSQL
        Dim colValue As New Collection
        For Each Col As ADOX.Column In tSource.Columns()
            fnew = New FieldSQL
            fnew.Name = Col.Name
            If Col.Properties("Datacreated").Attributes = 16 Then
                fnew.AutoIncrement = True
            Else
                fnew.AutoIncrement = False
            End If


            ' LCase turns the property value into text such as "true" or "false", which If
            ' converts back to a Boolean. Null, or text that is neither a Boolean nor a number,
            ' makes that conversion fail.
            If LCase(Col.Properties("ISAUTOINCREMENT").Value) Then
                fnew.PrimaryKey = True
            Else
                fnew.PrimaryKey = False
            End If
            fnew.DefinedSize = Col.DefinedSize
            If NewDataTable.ContainsKey(Col.Type) Then
                fnew.DataType = NewDataTable.Item(Col.Type)
            End If
            fnew.Nullable = True
            colValue.Add(fnew)
        Next
        Return colValue
    End Function

    ''' <summary>
    ''' Builds a one-item Collection for colSource. AutoIncrement and PrimaryKey come from tSource's
    ''' table-level Datacreated and ISAUTOINCREMENT properties, not the column's. When
    ''' ISAUTOINCREMENT is Null, PrimaryKey keeps its default False.
    ''' </summary>
    Private Function LoopForFieldsWithTable(ByVal colSource As ADOX.Column, ByVal tSource As ADOX.Table) As Collection
        Dim fnew As FieldSQL
        Dim colValue As New Collection
        fnew = New FieldSQL
        fnew.Name = colSource.Name
        If tSource.Properties("Datacreated").Attributes = 16 Then
            fnew.AutoIncrement = True
        Else
            fnew.AutoIncrement = False
        End If

        If Not IsDBNull(tSource.Properties("ISAUTOINCREMENT").Value) Then
            If LCase(tSource.Properties("ISAUTOINCREMENT").Value) Then
                fnew.PrimaryKey = True
            Else
                fnew.PrimaryKey = False
            End If
        End If
        fnew.DefinedSize = colSource.DefinedSize
        If NewDataTable.ContainsKey(colSource.Type) Then
            fnew.DataType = NewDataTable.Item(colSource.Type)
        End If
        fnew.Nullable = True
        colValue.Add(fnew)
        Return colValue
    End Function

#Region "Sub to Update Closing Balance wrt the Table..!"
    ''' <summary>
    ''' Works on each ledger in SQL_MASTER that also has a SQL_LEDGER row. The opening balance is
    ''' debit minus credit before the period, and the closing balance is the opening plus the
    ''' period's debits minus its credits; opening 100, debits 40 and credits 25 give 115. Each
    ''' closing balance is added to sngTotalBalance. Amounts are held as Single, about seven
    ''' significant digits.
    ''' </summary>
    Public Sub UpdateLedgerClosingBalanceTable()
        Dim cnTarget As New ADODB.Connection
        Dim tType As Integer

        cnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        Dim sngOpeningBalance As Single
        Dim sngClosingBalance As Single
        Dim sngTotalBalance As Single
        Dim sngCreditBalance As Single
        Dim sngDebitBalance As Single
        Dim rsOpeningBal As New ADODB.Recordset
        Dim rsClosingBal As New ADODB.Recordset
        Dim rsLedClosingBal As New ADODB.Recordset
       


        Dim strDate As String
        strDate = "#" & Format(gFromDate, "mm/dd/yyyy") & "#"

        Dim LedgerID As Integer
        Dim sSql As String

        Dim rsLedNo As New ADODB.Recordset
       


        ' Concatenating the enum puts its number, not its name, into the quoted literal.
        sSql = "SELECT SQL_MASTER.MNUMBER FROM SQL_MASTER WHERE SQL_MASTER.MASTERTYPE = '" & MasterType.Ledger & "'"
       

        Dim colLed As New Collection
        rsLedNo.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)
        With rsLedNo
            Do While Not .EOF
                ' Once reached, On Error Resume Next stays in force for the rest of the method, so
                ' every later failing statement is passed over instead of raised. Keys are the
                ' MNUMBER text, so a duplicate Add fails silently and each ledger is kept once.
                On Error Resume Next
                colLed.Add(!mnumber.Value, CStr(!MNUMBER.Value))
                .MoveNext()

            Loop
        End With
        For Each LedgerID In colLed
            
            'Check if SQL_Master MNumber has Corresponding Ledger MNumber in Ledger Table..!
            If CheckforLedger(LedgerID) = True Then
                'Checking Opening Balance till the Date ... FromDate is the Main Date ...!
                'This Parameter will be based on the Setting of the voucher and whether Reverse Sequence is On / Off
                'Provided Setting Is Off.

                'Calculating the Opening Balance... only and only on the base date ...!
                'Opening Balance .....!
                sSql = "SELECT sum(DEBITAMOUNT - CREDITAMOUNT)  As OpeningBalance from SQL_TRNACCOUNTS WHERE LEDGER_MNO = " & LedgerID & " AND VOUCHERDATE <  #" & Format(gFromDate.AddDays(-1), GetSysFormat("shortdate")) & "#"
                ' The opening sum takes vouchers dated before the day preceding gFromDate, and the
                ' period sum takes those between gFromDate and gToDate. Vouchers dated the day
                ' before gFromDate fall in neither sum.
                rsOpeningBal.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

                ' SUM over no matching rows gives Null, which counts as an opening balance of 0.
                If IsDBNull(rsOpeningBal.Fields.Item("OpeningBalance").Value) Then
                    sngOpeningBalance = 0
                Else

                    sngOpeningBalance = rsOpeningBal.Fields.Item("OpeningBalance").Value

                End If

                sSql = "SELECT sum(IIF(DEBITAMOUNT = 0,0,DEBITAMOUNT)) As DebitBalance, sum(IIF(CREDITAMOUNT = 0,0,CREDITAMOUNT)) as CreditBalance FROM SQL_TRNACCOUNTS WHERE SQL_TRNACCOUNTS.LEDGER_MNO = " & LedgerID & " AND SQL_TRNACCOUNTS.VOUCHERDATE between #" & Format(gFromDate, GetSysFormat("shortdate")) & "# and #" & Format(gToDate, GetSysFormat("shortdate")) & "#"
                rsClosingBal.Open(sSql, cnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

                'Debit Amount calculation after the given date considering The Credit Balance ..!
                If rsClosingBal.RecordCount <> 0 Then
                    sngDebitBalance = IIf(IsDBNull(rsClosingBal.Fields.Item("DebitBalance").Value), 0, rsClosingBal.Fields.Item("DebitBalance").Value)
                    sngCreditBalance = IIf(IsDBNull(rsClosingBal.Fields.Item("CreditBalance").Value), 0, rsClosingBal.Fields.Item("CreditBalance").Value)
                    sngClosingBalance = sngOpeningBalance + sngDebitBalance - sngCreditBalance
                    sngTotalBalance = sngTotalBalance + sngClosingBalance
                End If

            End If

        Next


        rsClosingBal.Close()
        rsOpeningBal.Close()

       
        cnTarget.Close()


    End Sub

    ''' <summary>
    ''' Returns True when SQL_LEDGER has a row with MNUMBER = LedgerID, and every call opens a
    ''' connection of its own. A RecordCount of -1 from a cursor that cannot count also gives True.
    ''' </summary>
    Private Function CheckforLedger(ByVal LedgerID As Integer) As Boolean
        Dim rsCheckLedger As New ADODB.Recordset
        Dim sSql As String
        Dim CnTarget As New ADODB.Connection
        CnTarget.Open(gCon.GetDestinationProvider & GetDatabase)

        sSql = "SELECT * FROM SQL_LEDGER WHERE SQL_LEDGER.MNUMBER = " & LedgerID
        rsCheckLedger.Open(sSql, CnTarget, ADODB.CursorTypeEnum.adOpenDynamic)

        If Not rsCheckLedger.RecordCount = 0 Then
            CheckforLedger = True
        Else
            CheckforLedger = False
        End If

    End Function
#End Region

End Class

''' <summary>
''' One column as the table builders need it. ToCreateTable reads only Name, DataType, AutoIncrement
''' and PrimaryKey.
''' </summary>
Public Class FieldSQL
    Public Name As String
    Public AutoIncrement As Boolean
    Public PrimaryKey As Boolean
    Public DataType As String
    Public DefinedSize As Integer
    Public Nullable As Boolean
    Public Unique As Boolean
    ''' <summary>
    ''' Returns "[Name] DataType", plus " IDENTITY(1000,1)" for auto-increment (numbering from 1000
    ''' in steps of 1) and the primary-key constraint when PrimaryKey is set. Every field except one
    ''' named ID ends with ", " to separate it from the next. A plain Qty of type INT gives "[Qty]
    ''' INT  , ", while ID ends with no separator.
    ''' </summary>
    Public Function ToCreateTable() As String
        Dim sNullable As String
        Dim sPrimaryKey As String
        Dim sAutoIncrement As String
        Dim sName As String
        If PrimaryKey = True Then
            sPrimaryKey = " CONSTRAINT PK_SQL_ID_SQL_ID Primary Key Not Null"
        End If
        If AutoIncrement = True Then
            sAutoIncrement = " IDENTITY(1000,1)"
        End If

        ' Like without wildcard characters compares the whole name, so only a field named ID takes
        ' this branch.
        If Name Like "ID" Then ' Add A Primary Key at the End.........
            sName = "[" & Name & "]" & " " & DataType & sAutoIncrement & " " & sPrimaryKey
        Else
            sName = "[" & Name & "]" & " " & DataType & sAutoIncrement & " " & sPrimaryKey & " " & ", "
        End If
        Return sName

    End Function
End Class

''' <summary>
''' A table name and its FieldSQL list. Fields must be given a Collection before any method here
''' runs.
''' </summary>
Public Class TableSQL
    Public Name As String
    Public Fields As Collection

    ''' <summary>
    ''' Starts with CREATE TABLE [Name] and EndLine, puts each field's text on its own line and
    ''' closes with " )".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim fieldDefinition As String
        Dim str As String
        fieldDefinition = ""

        str = "CREATE TABLE [" & Name & "]" & EndLine
        For Each Field As FieldSQL In Fields
            fieldDefinition = Field.ToCreateTable()
            ' An empty field definition ends the list. With no fields at all, fieldDefinition stays empty and
            ' nothing is returned.
            If fieldDefinition = "" Then
                Exit For
            End If
            str &= Field.ToCreateTable() & EndLine
        Next

        If fieldDefinition <> "" Then
            Return str & " " & ")"
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Joins every field definition after "ALTER TABLE [Name] ADD " and cuts the last two
    ''' characters, the ", " that a non-ID last field leaves. Fields Qty and Rate give "ALTER TABLE
    ''' [T] ADD [Qty] INT  , [Rate] FLOAT  ". Empty Fields give empty text.
    ''' </summary>
    Public Function CreateAlterAdd() As String
        Dim str As String
        Dim fieldDefinition As String
        fieldDefinition = ""
        str = "ALTER TABLE [" & Name & "] ADD "  'ALTER TABLE [SQL_ITEM] ADD NEWSFLA Number;
        For Each Field As FieldSQL In Fields
            fieldDefinition = Field.ToCreateTable()
            If fieldDefinition = "" Then
                Exit For
            End If
            str &= Field.ToCreateTable()
        Next

        If fieldDefinition = "" Then
            Return ""
        Else
            Return Mid(str, 1, Len(str) - 2)
        End If
    End Function

    ''' <summary>
    ''' Appends each definition followed by ", " and " )" after "ALTER TABLE [Name] MODIFY ". With
    ''' no fields only that prefix is returned.
    ''' </summary>
    Public Function CreateAlterModify() As String
        Dim str As String
        str = "ALTER TABLE [" & Name & "] MODIFY " 'ALTER TABLE table-reference MODIFY column-definition [ , ... ]
        For Each Field As FieldSQL In Fields
            str &= Field.ToCreateTable() & ", " & " )"
        Next
        Return str

    End Function
End Class
