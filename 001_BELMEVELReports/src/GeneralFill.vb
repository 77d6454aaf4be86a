Imports System.Data.SqlClient

''' <summary>
''' Fills the report dialogs' lists from the company database, and the options that decide what
''' they list.
''' </summary>
Public Module GeneralFill
    ''' <summary>Whether the group lists include the groups marked not available.</summary>
    Public blnShowNotAvailableGroup As Boolean
    ''' <summary>Whether cost centres are in use (the sorting lists then offer Cost Allocation).</summary>
    Public blnShowCostCenter As Boolean

    ''' <summary>
    ''' Runs the stored procedure the command names (with its parameters) on the company database
    ''' and fills table with its rows; False with the error text in sqlError when it fails.
    ''' </summary>
    Public Function General_Fill_Dataset_By_Command(ByVal command As SqlCommand, ByVal table As DataTable, ByRef sqlError As String) As Boolean
        Try
            Using cn As New SqlConnection(SqlClientConnectionString(GetDatabase()))
                command.Connection = cn
                command.CommandType = CommandType.StoredProcedure
                Using da As New SqlDataAdapter(command)
                    da.Fill(table)
                End Using
            End Using
            Return True
        Catch ex As Exception
            sqlError = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>The list with a "none" entry (text noneText, empty value) put first.</summary>
    Public Function General_FillArrayListWithNone(ByVal list As ArrayList, ByVal noneText As String) As ArrayList
        list.Insert(0, New CBONameValue(noneText, ""))
        Return list
    End Function

    ''' <summary>
    ''' The cost categories and cost centres as one flat array of records of
    ''' CONST_DATARECORDCATEGORYBOUND fields: kind (CONST_Cost_Category or CONST_Cost_Center),
    ''' name, ID.
    ''' </summary>
    Public Function Cost_Allocation_Fill_Array_From_Table() As Array
        Dim table As DataTable = cDBMisc.GetDataTableSQL("SELECT @p0 AS Kind, Name, CostCategoryID AS ID FROM CostCategory UNION ALL SELECT @p1 AS Kind, Name, CostCentreID AS ID FROM CostCentre", CONST_Cost_Category, CONST_Cost_Center)
        Dim values(table.Rows.Count * CONST_DATARECORDCATEGORYBOUND - 1) As Object
        For r As Integer = 0 To table.Rows.Count - 1
            For c As Integer = 0 To CONST_DATARECORDCATEGORYBOUND - 1
                values(r * CONST_DATARECORDCATEGORYBOUND + c) = table.Rows(r)(c)
            Next
        Next
        Return values
    End Function

    ''' <summary>
    ''' Puts "" in place of every Nothing or DBNull of the array; the number of its items, so
    ''' CONST_QUERY_HAS_NO_RECORD for an empty one.
    ''' </summary>
    Public Function Array_Replace_All_Nulls_In_Array(ByVal values As Array) As Integer
        If values Is Nothing Then Return CONST_QUERY_HAS_NO_RECORD
        For i As Integer = 0 To values.Length - 1
            If values.GetValue(i) Is Nothing OrElse IsDBNull(values.GetValue(i)) Then values.SetValue("", i)
        Next
        Return values.Length
    End Function
End Module
