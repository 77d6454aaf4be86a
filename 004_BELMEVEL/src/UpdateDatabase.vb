' Carries a company's data from a source database into a target one over ADODB connections, using
' ADOX catalogs to compare table layouts. BaseUpdateData owns both connections: setting
' SourceConnectionString or TargetConnectionString opens a new exclusive connection with
' client-side cursors, and EstablishConnection sets both. Each subclass overrides Update with one
' pass. UpdateDatabase walks the tables listed in VersionDetails, while UpdateRecords, UpdateTotal
' and UpdateClosingStock run fixed statements or stored procedures on the target. Field and Table
' turn ADOX column details into ALTER TABLE text, which CreateTable compares.
Imports System.IO
Imports ADOX
Imports ADODB
Imports Microsoft.SqlServer.Management
Imports System.Data.SqlClient

''' -----------------------------------------------------------------------------
''' Class	: BaseUpdateData
''' -----------------------------------------------------------------------------
''' <summary>
'''      This class contain code for connections and is inherited from
'''      other classes
''' </summary>
''' -----------------------------------------------------------------------------
Public Class BaseUpdateData
    Implements IUpdateDatabase
    Implements IDisposable

    ''-----------
    '' Constant
    Public Const JetVersion As String = "1.1.5000.060714"
    ''-----------

    Private cnSource As Connection
    Private cnTarget As Connection
    ''' <summary>
    ''' Holds the connection string as last assigned. AddRecordsToTable also passes the source
    ''' string, and its folder part, to the target's stored procedures.
    ''' </summary>
    Private mSourceConnectionString As String
    Private mTargetConnectionString As String
    Private mVersionNo As String
    Private disposedValue As Boolean

#Region " Public Procedures & Functions "
    ''' <summary>
    ''' Both strings pass through CompanyAccount.RemoveProvider, and setting each opens its
    ''' connection at once. The target is the "&lt;VersionName&gt;_TempFile.mdf" file in the
    ''' saleDataUpdateModule folder under DefaultMDBPath.
    ''' </summary>
    Public Sub EstablishConnection() Implements IUpdateDatabase.EstablishConnection
        SourceConnectionString = CompanyAccount.RemoveProvider(gConfigOptions.Path)

        TargetConnectionString = CompanyAccount.RemoveProvider(DefaultMDBPath & "\saleDataUpdateModule\" & VersionName & "_TempFile.mdf")

    End Sub

#End Region

    Public Property SourceConnectionString() As String Implements IUpdateDatabase.SourceConnectionString
        Get
            Return mSourceConnectionString
        End Get
        Set(ByVal Value As String)
            ' Each assignment opens a new Connection in share-exclusive mode with client-side
            ' cursors, replacing the one from any earlier assignment. If Open throws, the string
            ' stays stored.
            mSourceConnectionString = Value
            cnSource = New Connection
            cnSource.CursorLocation = CursorLocationEnum.adUseClient
            cnSource.Mode = ConnectModeEnum.adModeShareExclusive
            cnSource.Open(mSourceConnectionString)
        End Set
    End Property
    Public Property TargetConnectionString() As String Implements IUpdateDatabase.TargetConnectionString
        Get
            Return mTargetConnectionString
        End Get
        Set(ByVal Value As String)
            mTargetConnectionString = Value
            ' Works the same way as the source setter, but for the target.
            cnTarget = New Connection
            cnTarget.CursorLocation = CursorLocationEnum.adUseClient
            cnTarget.Mode = ConnectModeEnum.adModeShareExclusive
            cnTarget.Open(mTargetConnectionString)
        End Set
    End Property
    ReadOnly Property SourceConnection() As Connection
        Get
            Return cnSource
        End Get
    End Property
    ReadOnly Property TargetConnection() As Connection
        Get
            Return cnTarget
        End Get
    End Property
    ''' <summary>
    ''' Does nothing here; each subclass supplies its own pass.
    ''' </summary>
    Public Overridable Sub Update(ByVal sDataLocation As String) Implements IUpdateDatabase.Update

    End Sub

    ''' <summary>
    ''' Closes whichever connections were opened and clears the stored strings and version. The flag
    ''' turns later calls into no-ops.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not (SourceConnection Is Nothing) Then
                    SourceConnection.Close()
                    cnSource = Nothing
                End If
                If Not (TargetConnection Is Nothing) Then
                    TargetConnection.Close()
                    cnTarget = Nothing
                End If

                mSourceConnectionString = Nothing
                mTargetConnectionString = Nothing
                mVersionNo = Nothing

            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Code added by VB.NET to correctly implement the Dispose pattern.
        ' Do not put code to clean up unmanaged resources in this method.
        Dispose(True)
        ' Use SupressFinalize in case a subclass of this type implements a finalizer.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

    Public Overloads Property VersionNo() As String Implements IUpdateDatabase.VersionNo
        Get
            Return mVersionNo
        End Get
        Set(ByVal value As String)
            mVersionNo = value
        End Set
    End Property
End Class

Public Class UpdateDatabase
    Inherits BaseUpdateData

    ''' <summary>
    ''' ADOX catalogs over the source and target connections are built anew on each Update, and
    ''' CreateTable reads table columns from them.
    ''' </summary>
    Dim cSource As ADOX.CatalogClass
    Dim cTarget As ADOX.CatalogClass

#Region " Public Procedures & Functions "

    ''' <summary>
    ''' Order matters here. The catalogs are bound to the open connections first, then voucher-type
    ''' sequences are recomputed and Company and Log go through DropTable. After that, every table
    ''' listed in VersionDetails goes through CreateTable and UpdateData, and the commission and
    ''' closing-balance steps run last. Any exception is rethrown to the caller.
    ''' </summary>
    Public Overrides Sub Update(ByVal sDataLocation As String)
        cSource = New CatalogClass()
        cTarget = New CatalogClass()

        Try
            cSource.ActiveConnection = SourceConnection
            cTarget.ActiveConnection = TargetConnection

            UpdateSequenceFieldOfVoucherType()

            ' Drop tables
            DropTable("Company")
            DropTable("Log")

            Dim dt As New VersionDetails.VersionDetailsDataTable
            ' Table names come from the VersionDetails data set, filled by its table adapter,
            ' which is disposed right after.
            Using vd As New VersionDetailsTableAdapters.VersionDetailsTableAdapter()
                vd.Fill(dt)
            End Using

            Dim tname As String
            For Each drVersionDetail As VersionDetails.VersionDetailsRow In dt.Rows
                tname = drVersionDetail.TableName
                CreateTable(tname, sDataLocation)
                ' A table whose layout matches goes through UpdateData twice, once inside
                ' CreateTable and once here.
                UpdateData(tname)
            Next
            UpdateItemForCommission()

            ''Update Ledger Closing Balance Field
            UpdateLedgerClosingBalanceTable()

        Catch ex As Exception
            Throw ex
        Finally
        End Try

    End Sub
#End Region

#Region " Assorted Procedures for House Keeping "

    Private Sub UpdateItemForCommission()
        Dim csname As String = "EXEC spProductCommission"

        Dim cmd As New ADODB.Command
        ' The catalog's connection is TargetConnection, so spProductCommission runs on the target.
        cmd.ActiveConnection = cTarget.ActiveConnection
        cmd.CommandText = csname

        cmd.Execute()
    End Sub

    Private Sub CheckChildRecords(ByVal tName As String)

        Select Case tName
            Case "StockGroup"

            Case "StockItem"

            Case Else

        End Select
    End Sub

    Public Sub UpdateSequenceFieldOfVoucherType()
        Dim cmd As ADODB.Command

        '' Update Sequence, HeadingSequence and BaseVoucherTypeSequence according to    
        '' ParentVoucherTypeID, BaseVoucherTypeID and VoucherTypeID
        Dim csname As String = "EXEC spAlterVoucherTypeSequence"

        cmd = New Command
        ' Runs on the target before Update touches any table.
        cmd.ActiveConnection = TargetConnection
        cmd.CommandText = csname

        cmd.Execute()
    End Sub

#End Region

#Region " Specific to TARGET "

    ''' <summary>
    ''' Builds one Field from a target column but takes Nullable from the matching source column,
    ''' storing the opposite of its value. The Field is the only item of a new Collection, which
    ''' CreateTable reads back as item 1 because VB Collections start at 1.
    ''' </summary>
    Private Function LoopForField(ByVal colTarget As ADOX.Column, ByVal colSource As ADOX.Column, ByVal PK As Boolean, Optional ByVal Unique As Boolean = False) As Collection
        Dim cResult As New Collection
        Dim columnField As New Field
        With columnField
            .Name = colTarget.Name
            .AutoIncrement = (colTarget.Properties("AutoIncrement").Value = True)
            .PrimaryKey = (colTarget.Properties("Primary Key").Value)
            .DataType = colTarget.Type.ToString
            .DefinedSize = colTarget.DefinedSize
            .Nullable = Not colSource.Properties("Nullable").Value
            .Unique = Unique

            cResult.Add(columnField)
        End With

        Return cResult

    End Function

    Private Sub AddRecordsToTable(ByVal tName As String)

        Dim cmd As ADODB.Command
        ''Updated source,target from backupData 1.1 version
        Dim csname As String = "sp" & tName

        cmd = New Command
        cmd.ActiveConnection = TargetConnection
        cmd.CommandType = CommandTypeEnum.adCmdStoredProc
        cmd.CommandText = csname
        cmd.Parameters.Append(cmd.CreateParameter("Source", ADODB.DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, SourceConnectionString))
        cmd.Parameters.Append(cmd.CreateParameter("Location", ADODB.DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, Path.GetDirectoryName(SourceConnectionString)))

        cmd.Execute()

    End Sub

    Private Sub DropTable(ByVal tName As String)

        ' Deletes every row of tName in the target.
        Dim sDeleteQuery As String = "delete * from " & tName

        cTarget.ActiveConnection.Execute(sDeleteQuery).Close()

        Dim cmd As ADODB.Command
        Dim rsTgt As ADODB.Recordset

        rsTgt = New Recordset
        rsTgt.Open("select * from " & tName, TargetConnection)

        Dim sbFlds As New System.Text.StringBuilder

        ' The column list is built only when the recordset has a row. The trailing comma is then
        ' removed, so columns A and B give "A,B".
        If Not rsTgt.EOF Then
            Dim i As Integer

            '' Creating Columns name
            For i = 0 To rsTgt.Fields.Count - 1
                sbFlds.Append(rsTgt.Fields.Item(i).Name & ",")
            Next

            sbFlds.Remove(sbFlds.Length - 1, 1)
            rsTgt.Close()
        End If

        cmd = New Command
        cmd.ActiveConnection = TargetConnection

        ' SELECT INTO copies the listed columns of tName into a new TempDeleteFile table.
        cmd.CommandText = "SELECT " & sbFlds.ToString() & " INTO TempDeleteFile FROM " & tName
        cmd.Execute()

        ' Records in tblVersionDetail, against this table's name, a DROP of the copy as its
        ' DeleteQuery.
        cmd.CommandText = "UPDATE tblVersionDetail SET DeleteQuery = 'DROP Table TempDeleteFile' WHERE TableName = '" & tName & "'"
        cmd.Execute()

        ' Gives the next statement 60 seconds.
        cmd.CommandTimeout = 60
        cmd.CommandText = "UPDATE TempDeleteFile SET [GUID] = "

        cmd.Execute()

    End Sub

#Region " Create Table "

    ''' <summary>
    ''' Builds Table descriptions of the same table from both catalogs and compares their ALTER
    ''' TABLE ADD text. When the text differs, every source row is inserted into the target by
    ''' AddNewDataInTable; otherwise UpdateData runs and the table's "sp" procedure copies the
    ''' records.
    ''' </summary>
    Private Sub CreateTable(ByVal tName As String, ByVal sDataLocation As String)
        Dim tblTarget As ADOX.Table
        Dim tblSource As ADOX.Table

        Dim tSource As New Table
        Dim tTarget As New Table

        Dim i As Integer

        tblTarget = cTarget.Tables(tName)
        tblSource = cSource.Tables(tName)

        'Store the table name in tTarget.Name variable
        tTarget.Name = tblTarget.Name
        tSource.Name = tblSource.Name

        'Add columns to tTarget collection.
        For i = 0 To tblTarget.Columns.Count - 1
            ' Target and source columns are paired by position, so index i must exist in both
            ' tables.
            tTarget.Fields.Add(LoopForField(tblTarget.Columns(i), tblSource.Columns(i), tblTarget.Columns(i).Properties("Primary Key").Value)(1))
        Next

        For i = 0 To tblSource.Columns.Count - 1
            tSource.Fields.Add(LoopForFieldsWithTable(tblSource.Columns(i), tblSource)(1))
        Next

        ' The ALTER TABLE text is compared here, not executed.
        If Not (tTarget.CreateAlterAdd = tSource.CreateAlterAdd) Then
            AddNewDataInTable(tblTarget, sDataLocation)
        Else
            UpdateData(tName)
            AddRecordsToTable(tName)
        End If

    End Sub

    ''' <summary>
    ''' Each source row becomes one INSERT with its values in column order, so the target columns
    ''' must be in the same order as the source.
    ''' </summary>
    Private Sub AddNewDataInTable(ByVal targetTable As ADOX.Table, ByVal sDataLocation As String)

        Dim sSQL As String, sData As String = ""
        Dim i As Integer
        Dim rsSource As ADODB.Recordset   ' Source Company New Data

        '' Convert all the rows to text.
        rsSource = New Recordset
        rsSource.Open("select * from " & targetTable.Name, SourceConnection, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)

        Do Until rsSource.EOF
            sData = ""
            For i = 0 To rsSource.Fields.Count - 1
                ' Nulls become '' and text and date values are quoted with single quotes doubled.
                ' Booleans become -1 or 0, and every other type is written as its text. For
                ' example, the row (5, O'Neil, True) gives values(5,'O''Neil',-1).
                If rsSource.Fields.Item(i).Value Is System.DBNull.Value Then
                    sData += "''" & ","
                Else
                    Select Case rsSource.Fields.Item(i).Type
                        Case ADODB.DataTypeEnum.adChar, ADODB.DataTypeEnum.adDate, ADODB.DataTypeEnum.adVarChar, ADODB.DataTypeEnum.adVarWChar, ADODB.DataTypeEnum.adWChar
                            sData += "'" & Replace(CStr(rsSource.Fields.Item(i).Value), "'", "''") & "'" & ","
                        Case ADODB.DataTypeEnum.adBoolean
                            sData += IIf(rsSource.Fields.Item(i).Value, -1, 0) & ","
                        Case Else
                            sData += rsSource.Fields.Item(i).Value & ","
                    End Select
                End If
            Next

            ' TrimEnd removes the trailing comma left by the loop.
            sSQL = "insert Into " & targetTable.Name & " values(" & sData.TrimEnd(",") & ")"
            TargetConnection.Execute(sSQL).Close()

            rsSource.MoveNext()

        Loop

        rsSource.Close()

    End Sub

    ''' <summary>
    ''' First DeleteReplication removes from the target every row flagged ValidationCode = 1 in
    ''' either database. Then each target row still marked ValidationCode = 0 gets a fresh GUID as
    ''' its MasterID.
    ''' </summary>
    Private Sub UpdateData(ByVal tName As String)
        Dim rsSource As ADODB.Recordset
        Dim rsTarget As ADODB.Recordset

        Call DeleteReplication(tName, rsSource, rsTarget)

        rsSource = New Recordset
        rsSource.Open("SELECT * FROM " & tName, SourceConnection, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)

        rsTarget = New Recordset
        rsTarget.Open("SELECT * FROM " & tName, TargetConnection, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic, CommandTypeEnum.adCmdText)

        ''changing the guid which are not inserted due to error in other new data.
        Dim rsUnvalidated As New Recordset
        rsUnvalidated.Open("SELECT MasterID FROM " & tName & " where ValidationCode = 0", TargetConnection, CursorTypeEnum.adOpenDynamic)
        Dim oldMasterID As String
        Do Until rsUnvalidated.EOF
            ' Appending "" turns a Null MasterID into an empty string before it is quoted.
            oldMasterID = rsUnvalidated.Fields.Item(0).Value & ""
            ' Every row that shares the old MasterID gets the same new GUID.
            TargetConnection.Execute("UPDATE " & tName & " SET MasterID = '" & Guid.NewGuid.ToString() & "' WHERE MasterID = '" & Replace(oldMasterID, "'", "''") & "'")
            rsUnvalidated.MoveNext()
        Loop

        rsSource.Close()
        rsTarget.Close()
    End Sub

    ''' <summary>
    ''' MasterIDs flagged 1 are read from both databases, and every target row carrying any of them
    ''' is deleted. Last, the source's flags go from 1 to 0 so those rows are not picked up on the
    ''' next run. The reset must come after the loops, because the source query reads the flag.
    ''' </summary>
    Private Sub DeleteReplication(ByVal tName As String, ByVal rsSource As ADODB.Recordset, ByVal rsTarget As ADODB.Recordset)
        rsSource = New Recordset
        rsSource.Open("SELECT MasterID FROM " & tName & " where ValidationCode = 1", SourceConnection, CursorTypeEnum.adOpenDynamic)

        rsTarget = New Recordset
        rsTarget.Open("SELECT MasterID FROM " & tName & " where ValidationCode = 1", TargetConnection, CursorTypeEnum.adOpenDynamic)

        Dim strMasterID As String

        Do Until rsSource.EOF
            strMasterID = rsSource.Fields.Item(0).Value
            TargetConnection.Execute("Delete * FROM " & tName & " Where MasterID = '" & Replace(strMasterID, "'", "''") & "'")
            rsSource.MoveNext()
        Loop
        Do Until rsTarget.EOF
            strMasterID = rsTarget.Fields.Item(0).Value
            TargetConnection.Execute("Delete * FROM " & tName & " Where MasterID = '" & Replace(strMasterID, "'", "''") & "'")
            rsTarget.MoveNext()
        Loop
        rsSource.Close()
        rsTarget.Close()
        SourceConnection.Execute("UPDATE " & tName & " SET ValidationCode = 0 Where ValidationCode = 1")
    End Sub

    Private Function LoopForFieldsWithoutTable(ByVal tSource As ADOX.Table) As Collection
        Dim cResult As New Collection
        Dim columnField As Field

        Dim i As Integer

        ' Builds one Field per column, in column order, with Nullable copied unchanged; Unique
        ' stays False.
        For i = 0 To tSource.Columns.Count - 1
            columnField = New Field
            With columnField
                .Name = tSource.Columns(i).Name
                .AutoIncrement = (tSource.Columns(i).Properties("AutoIncrement").Value)
                .PrimaryKey = (tSource.Columns(i).Properties("Primary Key").Value)
                .Nullable = tSource.Columns(i).Properties("Nullable").Value
                .DataType = tSource.Columns(i).Type.ToString
                .DefinedSize = tSource.Columns(i).DefinedSize
                cResult.Add(columnField)
            End With

        Next

        Return cResult
    End Function

    ''' <summary>
    ''' Builds a Field for a single column, returned as item 1 of a new Collection. Nullable is
    ''' copied unchanged, unlike in LoopForField.
    ''' </summary>
    Private Function LoopForFieldsWithTable(ByVal colSource As ADOX.Column, ByVal tSource As ADOX.Table) As Collection
        Dim cResult As New Collection

        Dim columnField As New Field

        With columnField
            .Name = colSource.Name
            .AutoIncrement = (colSource.Properties("AutoIncrement").Value = True)
            .PrimaryKey = (colSource.Properties("Primary Key").Value)
            .Nullable = colSource.Properties("Nullable").Value
            .DataType = colSource.Type.ToString
            .DefinedSize = colSource.DefinedSize

            cResult.Add(columnField)
        End With

        Return cResult
    End Function

#Region " UpdateTables "
    ''' <summary>
    ''' For each ledger in the target, adds a LedgerClosingBalance row with balance 0 when
    ''' CheckforLedger finds none, then marks the ledger UpdatedClosingBalance = TRUE. The final
    ''' DELETE removes the closing-balance rows of every marked ledger.
    ''' </summary>
    Public Sub UpdateLedgerClosingBalanceTable()
        Dim rsSource As ADODB.Recordset   ' Source Company Current Record

        rsSource = New Recordset
        rsSource.Open("SELECT * FROM ledger ORDER BY ledger.LEDGERID", TargetConnection)

        'Append
        Do Until rsSource.EOF
            If CheckforLedger(rsSource.Fields.Item("LedgerID").Value) = True Then
                TargetConnection.Execute("INSERT INTO LedgerClosingBalance(LEDGERID, CLOSINGBALANCE) Select Ledger.LedgerID,0 FROM Ledger WHERE Ledger.LEDGERID =" & rsSource.Fields.Item("LedgerID").Value)
            End If
            TargetConnection.Execute("UPDATE Ledger SET UpdatedClosingBalance = TRUE WHERE ledgerID = " & rsSource.Fields.Item("LedgerID").Value)
            rsSource.MoveNext()
        Loop

        'Delete All That We Have Added
        TargetConnection.Execute("DELETE FROM LedgerClosingBalance WHERE LEDGERID IN (Select LedgerId from ledger WHERE UpdatedClosingBalance = TRUE)")
        rsSource.Close()
    End Sub

    ''' <summary>
    ''' Returns True when no LedgerClosingBalance row has this ledger id. The connection's
    ''' client-side cursor location makes RecordCount a real count rather than -1.
    ''' </summary>
    Private Function CheckforLedger(ByVal LedgerID As Integer) As Boolean
        Dim rsSource As ADODB.Recordset   ' Source Company Current Record
        rsSource = New Recordset
        rsSource.Open("SELECT * FROM LedgerClosingBalance WHERE LedgerID = " & LedgerID, TargetConnection)
        If rsSource.RecordCount < 1 Then
            rsSource.Close()
            Return True
        Else
            rsSource.Close()
            Return False
        End If
    End Function

#End Region

#End Region

#End Region
End Class

''' <summary>
''' Describes one column as read through ADOX. DataType holds the ADOX type's enum name, for example
''' adInteger.
''' </summary>
Public Class Field
    Public Name As String
    Public AutoIncrement As Boolean
    Public PrimaryKey As Boolean
    Public DataType As String
    Public DefinedSize As Integer
    Public Nullable As Boolean
    Public Unique As Boolean

    Public Function ToCreateTable() As String
        ' A primary-key or non-nullable column gets NOT NULL, and any other column gets NULL.
        ' Unique adds "Constraint Unique_<Name>", and a primary key adds "Constraint PK_<Name>
        ' UNIQUE". For example, ID with type adInteger as primary key gives "ID adInteger  NOT
        ' NULL  Constraint PK_ID UNIQUE".
        Return Name & " " & DataType & " " & IIf(PrimaryKey = True Or Not Nullable, " NOT NULL ", " NULL ") & _
            IIf(Unique = True, " Constraint Unique_" & Name, "") & _
            IIf(PrimaryKey = True, " Constraint PK_" & Name & " UNIQUE", "")
    End Function

    Public Function ToCreateTableInSql() As String
        ' Writes the same text, except that an adVarWChar column wider than 4000 is written as
        ' text. DefinedSize 8000 gives text, while 255 stays adVarWChar.
        Return Name & " " & IIf(DataType = "adVarWChar" And DefinedSize > 4000, "text", DataType) & " " & IIf(PrimaryKey = True Or Not Nullable, "NOT NULL ", "NULL ") & _
            IIf(Unique = True, " Constraint Unique_" & Name, "") & _
            IIf(PrimaryKey = True, " Constraint PK_" & Name & " UNIQUE", "")
    End Function
End Class

Public Class Table
    Public Name As String
    ''' <summary>
    ''' A 1-based VB Collection of Field objects, in the order they were added.
    ''' </summary>
    Public Fields As New Microsoft.VisualBasic.Collection

    Public Overrides Function ToString() As String
        Return Name
    End Function

    ''' <summary>
    ''' Joins "ADD &lt;field&gt;" for each field with ", ", strips the trailing comma and spaces,
    ''' and puts "Alter Table [Name] " in front. For example, fields A and B give "Alter Table [T]
    ''' ADD A ..., ADD B ...". With no fields the result is an empty string.
    ''' </summary>
    Public Function CreateAlterAdd() As String
        CreateAlterAdd = ""

        Dim i As Integer
        With Fields
            For i = 1 To .Count
                CreateAlterAdd = CreateAlterAdd & "ADD " & .Item(i).ToCreateTable() & ", "
            Next
            CreateAlterAdd = CreateAlterAdd.TrimEnd(" ")
            CreateAlterAdd = CreateAlterAdd.TrimEnd(",")
            If CreateAlterAdd <> "" Then
                CreateAlterAdd = "Alter Table [" & Name & "] " & CreateAlterAdd
            End If
        End With
    End Function

    ''' <summary>
    ''' Builds the same text with MODIFY in place of ADD.
    ''' </summary>
    Public Function CreateAlterModify() As String
        CreateAlterModify = ""
        Dim i As Integer
        With Fields
            For i = 1 To .Count
                CreateAlterModify = CreateAlterModify & "MODIFY " & .Item(i).ToCreateTable() & ", "
            Next
            CreateAlterModify = CreateAlterModify.TrimEnd(" ")
            CreateAlterModify = CreateAlterModify.TrimEnd(",")
            If CreateAlterModify <> "" Then
                CreateAlterModify = "Alter Table [" & Name & "] " & CreateAlterModify
            End If
        End With
    End Function

End Class

Public Class DeleteFields
    Inherits BaseUpdateData
    Dim cSource As ADOX.CatalogClass
    Dim cTarget As ADOX.CatalogClass

    Public Overrides Sub Update(ByVal sDataLocation As String)
        cSource = New CatalogClass()
        cTarget = New CatalogClass()

        Try
            cSource.ActiveConnection = SourceConnection
            cTarget.ActiveConnection = TargetConnection

            Call DeleteField("", "")
        Catch ex As Exception
            ' Errors are logged through LogStatus with the method name and message rather than
            ' thrown.
            LogStatus("DeleteFields.Update", ex.Message, 0)
        End Try
    End Sub

    Private Sub DeleteField(ByVal TableName As String, ByVal ColumnName As String)
    End Sub

End Class

Public Class UpdateRecords
    Inherits BaseUpdateData

    Public Overrides Sub Update(ByVal sDataLocation As String)
        ' Runs in this order: missing address-count rows are inserted, ledgers take their highest
        ' AccAddressCount, batch totals are recomputed, and spUpdateCurrencyIDInLedger runs last.
        UpdateLedgerAddress()
        UpdateLedgers()
        UpdateTotalAmountInBatchAllocation()
        UpdateCurrencyID()
    End Sub
    ''' <summary>
    ''' For each ledger whose LedgerAddressCount is Null, inserts a LEDGERADDRESSCOUNT row holding
    ''' just its LedgerID.
    ''' </summary>
    Private Sub UpdateLedgerAddress()
        Dim str As String

        str = "SELECT LedgerAddressCount,LedgerID FROM LEDGER"

        Dim DR As ADODB.Recordset
        DR = New Recordset
        DR.Open(str, TargetConnection)
        Dim insertLedgerAddressCount As String = "INSERT INTO LEDGERADDRESSCOUNT (LedgerID) VALUES ({0})"
        Do Until DR.EOF
            If DR.Fields.Item(0).Value Is DBNull.Value Then
                TargetConnection.Execute(String.Format(insertLedgerAddressCount, DR.Fields.Item(1).Value)).Close()
            End If
            DR.MoveNext()
        Loop
        DR.Close()
    End Sub

    ''' <summary>
    ''' Each ledger's LedgerAddressCount is set to the highest AccAddressCount among its addresses,
    ''' so counts 1, 2 and 3 give 3. A ledger with no address gets a Null MAX and is left unchanged.
    ''' </summary>
    Private Sub UpdateLedgers()
        Dim str As String
        str = "SELECT LedgerID From Ledger"
        Dim rsMax As ADODB.Recordset
        Dim DR As ADODB.Recordset
        DR = New Recordset
        DR.Open(str, TargetConnection)
        Do Until DR.EOF
            rsMax = TargetConnection.Execute("SELECT MAX(AccAddressCount) FROM LEDGERADDRESS WHERE LEDGERADDRESS.LEDGERID = " & DR.Fields.Item(0).Value)
            Dim maxCount As Object = rsMax.Fields.Item(0).Value
            rsMax.Close()
            If Not maxCount Is DBNull.Value Then
                TargetConnection.Execute("UpDate Ledger Set LedgerAddressCount = " & maxCount & " WHERE LEDGERID = " & DR.Fields.Item(0).Value).Close()
            End If
            DR.MoveNext()
        Loop
        DR.Close()

    End Sub

    Private Sub UpdateTotalAmountInBatchAllocation()
        ' Nz turns Null parts into 0, and a Null factor makes its product Null. For example,
        ' Amount Null, BilledQty 2 with BilledRate 5, and ActualQty Null gives a TotalAmount of
        ' 10.
        TargetConnection.Execute("UpDate BatchAllocation Set [TotalAmount] = Nz([Amount],0) + Nz([BilledQty]*[BilledRate],0) + Nz([ActualQty]*[ActualRate],0)")
    End Sub

    Private Function GetStateCode(ByVal StateCode As Integer) As String
        ' Pads single-digit codes to two characters, so 7 gives "07" and 12 gives "12".
        If StateCode < 10 Then
            GetStateCode = "0" & StateCode
        Else
            GetStateCode = StateCode
        End If
    End Function

    Private Sub UpdateGodown()
        Dim rsSource As ADODB.Recordset   ' Source Company Current Record
        rsSource = New Recordset
        ' Every godown without a StateID gets StateID 2.
        rsSource.Open("SELECT * FROM Godown WHERE StateId Is Null", TargetConnection)

        Do While Not rsSource.EOF
            TargetConnection.Execute("Update Godown Set StateID = 2 Where GodownID = " & rsSource.Fields.Item("GodownID").Value)
            rsSource.MoveNext()
        Loop
        rsSource.Close()
    End Sub

#Region " New Function Added - Updating Records "

    Private Sub UpdateCurrencyID()
        Dim cmd As ADODB.Command
        Dim constring As String = ("EXEC spUpdateCurrencyIDInLedger ")
        cmd = New Command
        cmd.ActiveConnection = TargetConnection
        cmd.CommandText = constring
        cmd.Execute()
    End Sub

#End Region
End Class

Public Class UpdateTotal
    Inherits BaseUpdateData

    Private Sub UpdateSequence()
        Dim cmd As ADODB.Command

        cmd = New Command
        cmd.ActiveConnection = TargetConnection
        cmd.CommandText = "UpdateSequenceTable"

        cmd.Execute()
    End Sub

    Private Function GenerateVchNo(ByVal VoucherDate As DateTime, ByVal FinancialFrom As DateTime) As String
        ' Builds the text from VoucherDate alone: the year, then a two-digit month and day,
        ' separated by slashes. Month 4, day 9 gives "<year>/04/09".
        Return VoucherDate.Year.ToString & "/" & VoucherDate.Month.ToString("00") & "/" & VoucherDate.Day.ToString("00")
    End Function

    Private Sub UpdateTotalVoucherAmount()
        ' Null parts count as 0 through Nz, so Total 100, OtherCharges Null and Excise 5 give 105.
        TargetConnection.Execute("Update purchase Set TotalVoucherAmount = Nz(Total, 0) + Nz(OtherCharges, 0) + Nz(Excise, 0)")

        TargetConnection.Execute("Update payment Set TotalVoucherAmount = Nz(TotalAmount, 0)")
    End Sub

    Private Sub UpdateBillwisePendingTotal()
        ' Pending is the amount less the discount, with Null counted as 0, so Amount 50 and
        ' Discount Null give 50.
        TargetConnection.Execute("Update PAYMENTBILLWISECLEAR set Pending = Nz(Amount, 0) - Nz(Discount, 0)")
    End Sub
    Private Sub UpdateBillwisePendingTotalwithForEx()
        TargetConnection.Execute("Update PAYMENTBILLWISECLEAR set ForExPending = Nz(ForExAmount, 0) - Nz(ForExDiscount, 0)")
    End Sub
    Private Sub UpdateBalanceExciseQty()
    End Sub

    ''' <summary>
    ''' Appends a foreign key from Ledger.BankID to BankBranch.BankBranchID and deletes it again
    ''' right after.
    ''' </summary>
    Private Sub UpdatePaymentMode()
        Dim cTarget As ADOX.CatalogClass
        cTarget = New CatalogClass()

        cTarget.ActiveConnection = TargetConnection

        ' To Add on Foreign Key . Updte BankID in Ledger Table Which is Pointing to BankBranch Table
        cTarget.Tables("Ledger").Keys.Append("UpdatedLedger", ADOX.KeyTypeEnum.adKeyForeign, "BankID", "BankBranch", "BankBranchID")

        ''' Delete Foreign Key
        cTarget.Tables("Ledger").Keys.Delete("UpdatedLedger")
    End Sub

    Public Overrides Sub Update(ByVal sDataLocation As String)
        Dim cmd As ADODB.Command
        ' The whole pass is the spUpdateTotal procedure on the target, with SET NOCOUNT ON
        ' appended to the command text.
        Dim constring As String = ("EXEC spUpdateTotal SET NOCOUNT ON ")
        cmd = New Command
        cmd.ActiveConnection = TargetConnection
        cmd.CommandText = constring
        cmd.Execute()
    End Sub
End Class

Public Class UpdateClosingStock
    Inherits BaseUpdateData

#Region "Main routine for calling procedure"
    Private Sub UpdateStockItemOpeningClosing()
    End Sub

#End Region

    Private Sub UpdateClosingStockUsingOpeningBalance()
    End Sub

    Private Function IsProceed(ByVal VoucherTypeAbbr As String, ByVal TrackNo As String) As Boolean
        Dim sSQL As String
        Dim rsSource As ADODB.Recordset
        Dim result As Object
        ' TrackNo goes through Val, so "12a" is read as 12 and non-numeric text as 0. Quotes in
        ' the abbreviation are doubled. The result is True only when the summed Qty of the
        ' matching rows is above 0.
        sSQL = "SELECT SUM(Qty)  FROM ItemTransaction WHERE VoucherTypeAbbr = '" & Replace(VoucherTypeAbbr, "'", "''") & "' AND TrackNo = " & Val(TrackNo)
        rsSource = New Recordset
        rsSource.Open(sSQL, TargetConnection)
        result = rsSource.Fields.Item(0).Value
        rsSource.Close()
        If result > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Overrides Sub Update(ByVal sDataLocation As String)
        UpdateClosingStockUsingOpeningBalance()
    End Sub
End Class
