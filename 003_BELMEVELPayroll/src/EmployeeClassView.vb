''' <summary>
''' Acts as the view for employee class master entities. It creates EmployeeClass objects bound to
''' itself and looks one up by EmployeeClassID, building it from the first row returned. The lookup
''' returns Nothing when there is no dataset, when the table count is not one, or when there are no
''' rows.
''' </summary>
<Serializable()> _
Public Class EmployeeClassView
    Inherits BaseMasterView
    Implements IEmployeeClassView


#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)
        ' bLoadAllData is not used; the second base argument is "PayCycleID=" followed by the enum
        ' value.
        MyBase.New("EmployeeClass", "PayCycleID=" & enumEntityType.EmployeeClass)
    End Sub

    Public Sub New()
        Me.New(False)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("EmployeeClass", "PayCycleID=" & enumEntityType.EmployeeClass)
        ' A non-empty filter becomes a "Where (…) And " prefix; an empty one changes nothing.
        If sFilter <> "" Then Me.Filter = "Where (" & sFilter & ") And "
    End Sub
#End Region

#Region " Entity Related "

    Public Function CreateEmployeeClass() As IEmployeeClass Implements IEmployeeClassView.CreateEmployeeClass
        Return New EmployeeClass(Me)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Dim ds As DataSet, sSQL As String
        sSQL = "Select * From EmployeeClass Where EmployeeClass.EmployeeClassID=" & id
        ds = WCLcs.WCLDB.ExecuteReader(sSQL)
        If Not ds Is Nothing Then
            If ds.Tables.Count = 1 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return Me.GetEntityFromDataRow(ds.Tables(0).Rows(0))
            End If
        End If
        Return Nothing
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Dim o As IEmployeeClass
        o = New EmployeeClass(Me)
        o.LoadDataRow(row)
        Return o
    End Function

#End Region

End Class
