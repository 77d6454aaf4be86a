''' <summary>The projects of the company (Project, keyed on ID).</summary>
<Serializable()> _
Public Class ProjectView
    Inherits BaseMasterView
    Implements IProjectView

    Public Sub New()
        MyBase.New("Project", "ID")
    End Sub

    Public Function CreateProject() As IProject Implements IProjectView.CreateProject
        ' The base builds the new entity. The cast fails when that entity is not an IProject.
        Return CType(MyBase.BaseCreate(), IProject)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        ' Nothing passes through the cast unchanged. A found entity of another type throws an
        ' InvalidCastException.
        Return CType(MyBase.BaseGetByPrimaryKey(id), IProject)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' When Exists reports the row, the base returns its entity. Otherwise a new Project is
        ' made and added, so the view keeps one entity for each row it has handed out.
        If Me.Exists(row) Then Return MyBase.BaseGetEntityFromDataRow(row)
        Dim p As New Project(Me, row)
        Me.Add(p)
        Return p
    End Function
End Class
