''' <summary>The project statuses of the company (ProjectStatus, keyed on ID).</summary>
<Serializable()> _
Public Class ProjectStatusView
    Inherits BaseMasterView
    Implements IProjectStatusView

    Public Sub New()
        MyBase.New("ProjectStatus", "ID")
    End Sub

    Public Function CreateProjectStatus() As IProjectStatus Implements IProjectStatusView.CreateProjectStatus
        ' The base builds the new entity. The cast fails when that entity is not an
        ' IProjectStatus.
        Return CType(MyBase.BaseCreate(), IProjectStatus)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        ' Nothing passes through the cast unchanged. A found entity of another type throws an
        ' InvalidCastException.
        Return CType(MyBase.BaseGetByPrimaryKey(id), IProjectStatus)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' When Exists reports the row, the base hands back its entity. Otherwise a new
        ' ProjectStatus is made and added to the view, so a later call for the same row can reuse
        ' it.
        If Me.Exists(row) Then Return MyBase.BaseGetEntityFromDataRow(row)
        Dim s As New ProjectStatus(Me, row)
        Me.Add(s)
        Return s
    End Function
End Class
