''' <summary>A status a project can have (a row of ProjectStatus): its name and a description.</summary>
<Serializable()> _
Public Class ProjectStatus
    Inherits BaseMasterEntity
    Implements IProjectStatus

    ''' <summary>
    ''' Wraps a row of the status view. The view is kept so that Save can write through it.
    ''' </summary>
    Public Sub New(ByVal _view As ProjectStatusView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Shadows ReadOnly Property View() As IProjectStatusView Implements IProjectStatus.View
        Get
            Return CType(m_view, IProjectStatusView)
        End Get
    End Property

    ''' <summary>The status as the list shows it (the Status column).</summary>
    Public Overrides Property Name() As String Implements IProjectStatus.Name
        Get
            ' Name is stored in the Status column, not in the base entity's name, so both the list
            ' and RemoteID show the status text.
            Return CStr(GetColumnValue("Status", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Status", value)
        End Set
    End Property

    Public Property Description() As String Implements IProjectStatus.Description
        Get
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Description", value)
        End Set
    End Property

    Public Overrides ReadOnly Property RemoteID() As String Implements IProjectStatus.RemoteID
        Get
            ' Follows the status text, so "Open" gives "ProjectStatus/Open". Renaming the status
            ' changes this ID.
            Return "ProjectStatus/" & Name
        End Get
    End Property

    Public Overrides Sub Save()
        ' Writing goes through the status view's UpdateBaseView. MyBase.Save is not called.
        CType(m_view, ProjectStatusView).UpdateBaseView(Me)
    End Sub

    Public Overrides Sub SaveAs(ByVal newName As String) Implements IProjectStatus.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function
End Class
