''' <summary>
''' Lists and saves of masters for the master screens that work on data sets (frmVoucherType).
''' </summary>
Public NotInheritable Class clsMasters

    ''' <summary>The table each master is kept in.</summary>
    Private Shared Function TableOf(ByVal master As EnumMasters) As String
        Select Case master
            Case EnumMasters.VoucherType : Return "VoucherType"
        End Select
        Throw New ArgumentOutOfRangeException("master")
    End Function

    ''' <summary>The records of a master, as the first table of a data set (bAll: every column).</summary>
    Public Shared Function GetList(ByVal master As EnumMasters, ByVal bAll As Boolean) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(New DBMisc().GetDataTableSQL("SELECT * FROM [" & TableOf(master) & "]"))
        Return ds
    End Function

    ''' <summary>True when a row of dt holds value in column (case ignored); False when dt lacks the column.</summary>
    Public Shared Function IsDuplicateString(ByVal dt As DataTable, ByVal value As String, ByVal column As String) As Boolean
        If dt Is Nothing OrElse Not dt.Columns.Contains(column) Then Return False
        For Each row As DataRow In dt.Rows
            If row.RowState <> DataRowState.Deleted AndAlso String.Equals(Convert.ToString(row(column)).Trim, value, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Saves a voucher type with its kind (TypeOfVoucher): a new row when id is not a stored key (the
    ''' entity's ItemId then takes the new key), else the row of that key is altered. True when the row was written.
    ''' </summary>
    Public Shared Function SaveVoucherType(ByVal entity As IVoucherType, ByVal id As Integer, ByVal ds As DataSet) As Boolean
        Dim db As New DBMisc
        Dim name As String = CType(entity, IBaseEntity).Name
        If id > 0 Then
            If db.ExecSQLQuery("UPDATE VoucherType SET Name = @p0, TypeOfVoucher = @p2 WHERE VoucherType_Id = @p1", name, id, entity.TypeOfVoucher) = 0 Then Return False
        Else
            Dim newId As Object = db.ExecuteQueryReturnField("INSERT INTO VoucherType (Name, TypeOfVoucher) VALUES (@p0, @p1); SELECT SCOPE_IDENTITY()", name, entity.TypeOfVoucher)
            If newId Is Nothing OrElse IsDBNull(newId) Then Return False
            entity.ItemId = CInt(newId)
            id = CInt(newId)
        End If
        ' Its VoucherTypes row (same ID, its kind's abbreviation), read by the Voucher/tmpVchType views and the voucher lists.
        If db.ExecSQLQuery("UPDATE VoucherTypes SET Name = @p1, VoucherTypesAbbr = COALESCE((SELECT MIN(t.VoucherTypesAbbr) FROM VoucherTypes t JOIN VoucherType k ON k.VoucherType_Id = t.VoucherTypesID WHERE k.TypeOfVoucher = @p2 AND t.VoucherTypesID <> @p0), VoucherTypesAbbr) WHERE VoucherTypesID = @p0", id, name, entity.TypeOfVoucher) = 0 Then
            db.ExecSQLQuery("SET IDENTITY_INSERT VoucherTypes ON; INSERT INTO VoucherTypes (VoucherTypesID, VoucherTypesAbbr, Name) SELECT @p0, (SELECT MIN(t.VoucherTypesAbbr) FROM VoucherTypes t JOIN VoucherType k ON k.VoucherType_Id = t.VoucherTypesID WHERE k.TypeOfVoucher = @p2), @p1; SET IDENTITY_INSERT VoucherTypes OFF", id, name, entity.TypeOfVoucher)
        End If
        SaveNumbering(db, id, ds)
        Return True
    End Function

    ''' <summary>
    ''' Replaces the voucher type's prefixes, suffixes and restart numbering with the numbering rows
    ''' of ds (NumberList: date, number or "prefix"/"suffix", particulars); rows without particulars
    ''' are skipped.
    ''' </summary>
    Private Shared Sub SaveNumbering(ByVal db As DBMisc, ByVal id As Integer, ByVal ds As DataSet)
        If ds Is Nothing OrElse Not ds.Tables.Contains(NumberList.DBTableName) Then Return
        For Each table As String In New String() {"VoucherPrefix", "VoucherSuffix", "VoucherRestartNumbering"}
            db.ExecSQLQuery("DELETE FROM " & table & " WHERE VTypeID = @p0", id)
        Next
        For Each row As DataRow In ds.Tables(NumberList.DBTableName).Rows
            Dim particulars As String = Convert.ToString(row("Particular")).Trim
            If particulars = "" Then Continue For
            Dim restartFrom As Object = If(IsDate(row("Date")), CObj(CDate(row("Date"))), DBNull.Value)
            Select Case Convert.ToString(row("No"))
                Case "prefix" : db.ExecSQLQuery("INSERT INTO VoucherPrefix (VTypeID, RestartFrom, Particulars) VALUES (@p0, @p1, @p2)", id, restartFrom, particulars)
                Case "suffix" : db.ExecSQLQuery("INSERT INTO VoucherSuffix (VTypeID, RestartFrom, Particulars) VALUES (@p0, @p1, @p2)", id, restartFrom, particulars)
                Case Else : db.ExecSQLQuery("INSERT INTO VoucherRestartNumbering (VTypeID, RestartFrom, Particulars, StartingNo) VALUES (@p0, @p1, @p2, @p3)", id, restartFrom, particulars, Convert.ToString(row("No")))
            End Select
        Next
    End Sub

    ''' <summary>The folder of the program's data for all users (voucher print templates live under it).</summary>
    Public Shared Function GetCurrentUserProgramData() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
    End Function
End Class
