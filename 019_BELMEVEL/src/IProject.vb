''' <summary>
''' Project master; a project can point to a parent project of the same type, so projects can nest.
''' </summary>
Public Interface IProject
    Inherits IBaseMasterEntity

#Region "Properties"
    Property Name() As String

    Property Description() As String

    Property ParentProject() As IProject

    Property Status() As IProjectStatus

    Property StartDate() As Date

    ''' <summary>
    ''' ProjectedDate and EndDate are separate fields; both read as Date.MinValue when unset.
    ''' </summary>
    Property ProjectedDate() As Date
    Property EndDate() As Date


#End Region

    ReadOnly Property RemoteID() As String
#Region "Views"
    ReadOnly Property View() As IProjectView
    Sub SaveAs(ByVal newName As String)


#End Region

End Interface
Public Interface IProjectView
    Inherits IBaseMasterView

    Function CreateProject() As IProject

End Interface
