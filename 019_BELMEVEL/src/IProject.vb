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

    Property EstimatedStartDate() As Date
    Property EstimatedCompletionDate() As Date
    Property EstimatedEndDate() As Date
    Property StatusId() As Integer
    Property UnderId() As Integer
    ReadOnly Property HasChanges() As Boolean
    Function IsValidData() As Boolean
    ''' <summary>Deletes the project; False when it cannot be deleted (it is still in use).</summary>
    Shadows Function Delete() As Boolean
    ''' <summary>The window ID of the project screen, for the event manager.</summary>
    ReadOnly Property PrimeWindowID() As String
End Interface
Public Interface IProjectView
    Inherits IBaseMasterView

    Function CreateProject() As IProject

End Interface
