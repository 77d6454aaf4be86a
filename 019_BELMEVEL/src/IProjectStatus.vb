''' <summary>
''' A named project status with a description; IProject.Status points to it, and IProjectStatusView
''' creates new ones.
''' </summary>
Public Interface IProjectStatus
    Inherits IBaseMasterEntity

    Property Name() As String

    Property Description() As String

    ReadOnly Property RemoteID() As String

#Region "Views"
    ReadOnly Property View() As IProjectStatusView
    Sub SaveAs(ByVal newName As String)
#End Region

End Interface
Public Interface IProjectStatusView
    Inherits IBaseMasterView

    Function CreateProjectStatus() As IProjectStatus
End Interface
