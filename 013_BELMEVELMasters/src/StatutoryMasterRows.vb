''' <summary>
''' The records of the statutory masters (frmNatureOfGoods, frmNatureOfPayments, frmServiceCategory,
''' frmDeducteeType, frmFBTAssessee, frmFBTCategory): a screen's table holds a record's ID, Name and
''' its text fields (box txtX in column X); the table named table &amp; "Rate" holds the rows of its rate
''' grid, one column per grid column (named as the screen's ECOL member) and MasterID.
''' </summary>
Friend Module StatutoryMasterRows
    ''' <summary>The rate grid's header row.</summary>
    Private Const HeaderRow As Integer = 1

    ''' <summary>Heads the rate grid's columns (the members of ecol, in their order, as words) and gives it rows to type into.</summary>
    Public Sub InitializeGrid(ByVal grd As GridExtensions.DataEntryGrid, ByVal ecol As Type)
        Dim names As String() = [Enum].GetNames(ecol)
        grd.ColCount = names.Length
        If grd.RowCount < HeaderRow + 10 Then grd.RowCount = HeaderRow + 10
        For c As Integer = 1 To names.Length
            grd(HeaderRow, c).Text = System.Text.RegularExpressions.Regex.Replace(names(c - 1), "(?<=[a-z])(?=[A-Z])", " ")
            grd.ColWidths(c) = 120
        Next
    End Sub

    ''' <summary>The saved records (ID, Name) of table, by name.</summary>
    Public Function List(ByVal table As String) As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT ID, Name FROM " & table & " ORDER BY Name")
    End Function

    ''' <summary>Empties the boxes and the grid's rows for a new record.</summary>
    Public Sub Clear(ByVal boxes As Control(), ByVal grd As GridExtensions.DataEntryGrid)
        For Each box As Control In boxes
            box.Text = ""
        Next
        For r As Integer = HeaderRow + 1 To grd.RowCount
            For c As Integer = 1 To grd.ColCount
                grd(r, c).Text = ""
            Next
        Next
    End Sub

    ''' <summary>Shows record id of table in the boxes and its rates in the grid.</summary>
    Public Sub Show(ByVal table As String, ByVal id As Integer, ByVal boxes As Control(), ByVal grd As GridExtensions.DataEntryGrid, ByVal ecol As Type)
        Clear(boxes, grd)
        Dim db As New DBMisc
        Dim rows As DataTable = db.GetDataTableSQL("SELECT * FROM " & table & " WHERE ID = @p0", id)
        If rows.Rows.Count = 0 Then Return
        For Each box As Control In boxes
            box.Text = Convert.ToString(rows.Rows(0)(box.Name.Substring(3)))
        Next
        Dim names As String() = [Enum].GetNames(ecol)
        Dim rates As DataTable = db.GetDataTableSQL("SELECT * FROM " & table & "Rate WHERE MasterID = @p0 ORDER BY ID", id)
        If grd.RowCount < HeaderRow + rates.Rows.Count + 1 Then grd.RowCount = HeaderRow + rates.Rows.Count + 1
        For r As Integer = 0 To rates.Rows.Count - 1
            For c As Integer = 1 To names.Length
                grd(HeaderRow + 1 + r, c).Text = Convert.ToString(rates.Rows(r)(names(c - 1)))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Stores the boxes as record id of table (a new record when id is 0) and the grid's filled rows as
    ''' its rates (replacing the ones it had); the record's ID.
    ''' </summary>
    Public Function Save(ByVal table As String, ByVal id As Integer, ByVal boxes As Control(), ByVal grd As GridExtensions.DataEntryGrid, ByVal ecol As Type) As Integer
        Dim db As New DBMisc
        Dim columns As String() = boxes.Select(Function(b) b.Name.Substring(3)).ToArray()
        Dim values As Object() = boxes.Select(Function(b) CObj(b.Text.Trim())).ToArray()
        If id = 0 Then
            db.ExecSQLQuery("INSERT INTO " & table & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", columns.Select(Function(c, i) "@p" & i)) & ")", values)
            id = CInt(db.ExecuteQueryReturnField("SELECT MAX(ID) FROM " & table))
        Else
            db.ExecSQLQuery("UPDATE " & table & " SET " & String.Join(", ", columns.Select(Function(c, i) c & " = @p" & i)) & " WHERE ID = @p" & columns.Length, values.Concat({CObj(id)}).ToArray())
        End If
        Dim names As String() = [Enum].GetNames(ecol)
        db.ExecSQLQuery("DELETE FROM " & table & "Rate WHERE MasterID = @p0", id)
        For r As Integer = HeaderRow + 1 To grd.RowCount
            Dim cells As Object() = Enumerable.Range(1, names.Length).Select(Function(c) CObj(Trim(grd(r, c).Text))).ToArray()
            If cells.All(Function(v) CStr(v) = "") Then Continue For
            db.ExecSQLQuery("INSERT INTO " & table & "Rate (MasterID, " & String.Join(", ", names) & ") VALUES (@p0" & String.Concat(names.Select(Function(n, i) ", @p" & (i + 1))) & ")", New Object() {id}.Concat(cells).ToArray())
        Next
        Return id
    End Function

    ''' <summary>Deletes record id of table and its rates.</summary>
    Public Sub Delete(ByVal table As String, ByVal id As Integer)
        Dim db As New DBMisc
        db.ExecSQLQuery("DELETE FROM " & table & "Rate WHERE MasterID = @p0", id)
        db.ExecSQLQuery("DELETE FROM " & table & " WHERE ID = @p0", id)
    End Sub
End Module
