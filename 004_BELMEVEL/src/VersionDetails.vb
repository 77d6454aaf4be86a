''' <summary>
''' Typed dataset of tblVersionDetail: the tables an upgrade of a company database creates and
''' fills, one row per table name.
''' </summary>
Public Class VersionDetails
    Inherits DataSet

    ''' <summary>
    ''' The dataset starts with this single table, empty until a table adapter fills it.
    ''' </summary>
    Public Sub New()
        Tables.Add(New VersionDetailsDataTable)
    End Sub

    Public Class VersionDetailsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("VersionDetails")
            Columns.Add("TableName", GetType(String))
        End Sub

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder makes every row of this table a
        ''' VersionDetailsRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As VersionDetailsRow
            Get
                Return CType(Rows(index), VersionDetailsRow)
            End Get
        End Property

        ''' <summary>
        ''' Rows made by NewRow or by an adapter's fill are created here, so they all expose the
        ''' typed TableName property.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VersionDetailsRow(builder)
        End Function

        ''' <summary>
        ''' This must name the same type NewRowFromBuilder creates, or Item's cast would fail.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VersionDetailsRow)
        End Function
    End Class

    Public Class VersionDetailsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property TableName() As String
            Get
                Return CheckNullString(Me("TableName"))
            End Get
            Set(ByVal value As String)
                Me("TableName") = value
            End Set
        End Property
    End Class
End Class
