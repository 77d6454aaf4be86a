Namespace Global.BELMEVEL

    ''' <summary>
    ''' Reads the rows of the last batch run by ExecuteDataSet (its last result set): a new
    ''' ExecQuery starts before the first row; Read moves on, GetValue/GetString read a column.
    ''' </summary>
    Public Class ExecQuery

        Private Shared mLastResult As DataTable
        Private mTable As DataTable
        Private mRow As Integer = -1

        ''' <summary>
        ''' Add or alter: which statement Execute runs.
        ''' </summary>
        Public Property MODE() As Integer

        ''' <summary>
        ''' The statement Execute runs.
        ''' </summary>
        Public Property SQL() As String

        ''' <summary>
        ''' The values SQL takes as parameters (name, value).
        ''' </summary>
        Public ReadOnly Property Parameters As New Dictionary(Of String, Object)

        Public Sub New()
            mTable = mLastResult
        End Sub

        ''' <summary>
        ''' Runs a batch against the company database and keeps its last result set for the
        ''' readers made after it.
        ''' </summary>
        Public Shared Sub ExecuteDataSet(ByVal sql As String)
            Dim ds As DataSet = TPLUSPLUS.DB.FillDataSet(sql)
            If ds.Tables.Count > 0 Then mLastResult = ds.Tables(ds.Tables.Count - 1) Else mLastResult = Nothing
        End Sub

        ''' <summary>
        ''' Starts a new statement.
        ''' </summary>
        Public Sub NewQuery()
            SQL = Nothing
            Parameters.Clear()
        End Sub

        ''' <summary>
        ''' Runs SQL; True when it ran.
        ''' </summary>
        Public Function Execute() As Boolean
            If String.IsNullOrEmpty(SQL) Then Return False
            TPLUSPLUS.DB.ExecuteNonQuery(SQL, Parameters)
            Return True
        End Function

        Public Function Read() As Boolean
            If mTable Is Nothing Then Return False
            mRow += 1
            Return mRow < mTable.Rows.Count
        End Function

        Public Function GetValue(ByVal column As String) As Object
            Return mTable.Rows(mRow)(column)
        End Function

        Public Function GetString(ByVal column As String) As String
            Return Convert.ToString(GetValue(column))
        End Function

        Public Sub Close()
            mTable = Nothing
        End Sub

    End Class

End Namespace
