''' <summary>
''' A project (a row of Project): its name and description, the project it is under, its status
''' and its estimated and actual dates.
''' </summary>
<Serializable()> _
Public Class Project
    Inherits BaseMasterEntity
    Implements IProject

    ''' <summary>
    ''' Wraps a row of the given view. The view is kept so that the parent lookup and Save both go
    ''' through it.
    ''' </summary>
    Public Sub New(ByVal _view As ProjectView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Shadows ReadOnly Property View() As IProjectView Implements IProject.View
        Get
            Return CType(m_view, IProjectView)
        End Get
    End Property

    ''' <summary>
    ''' Overridden only so that it backs IProject.Name. Reads and writes pass straight to the base
    ''' entity.
    ''' </summary>
    Public Overrides Property Name() As String Implements IProject.Name
        Get
            Return MyBase.Name
        End Get
        Set(ByVal value As String)
            MyBase.Name = value
        End Set
    End Property

    Public Property Description() As String Implements IProject.Description
        Get
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Description", value)
        End Set
    End Property

    ''' <summary>
    ''' Built from the current name, so renaming a project changes its remote ID: "Site A" gives
    ''' "Project/Site A".
    ''' </summary>
    Public Overrides ReadOnly Property RemoteID() As String Implements IProject.RemoteID
        Get
            Return "Project/" & Name
        End Get
    End Property

    ''' <summary>The key of the project this one is under (0: none).</summary>
    Public Property UnderId() As Integer Implements IProject.UnderId
        Get
            ' An unset column reads as 0, which means the project has no parent.
            Return CInt(GetColumnValue("UnderID", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("UnderID", value)
        End Set
    End Property

    Public Property ParentProject() As IProject Implements IProject.ParentProject
        Get
            ' The parent is looked up in this project's own view on every read, so it always
            ' follows the current UnderId.
            If UnderId = 0 Then Return Nothing
            Return CType(m_view.GetByPrimaryKey(UnderId), IProject)
        End Get
        Set(ByVal value As IProject)
            ' Setting Nothing stores 0. Any other value stores the parent's key.
            UnderId = If(value Is Nothing, 0, value.PrimaryKey)
        End Set
    End Property

    Public Property StatusId() As Integer Implements IProject.StatusId
        Get
            Return CInt(GetColumnValue("StatusID", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("StatusID", value)
        End Set
    End Property

    Public Property Status() As IProjectStatus Implements IProject.Status
        Get
            ' A StatusId of 0 gives no status. Otherwise each read builds a new ProjectStatusView
            ' to look the status up.
            If StatusId = 0 Then Return Nothing
            Return CType(New ProjectStatusView().GetByPrimaryKey(StatusId), IProjectStatus)
        End Get
        Set(ByVal value As IProjectStatus)
            ' Setting Nothing clears StatusId to 0.
            StatusId = If(value Is Nothing, 0, value.PrimaryKey)
        End Set
    End Property

    Public Property StartDate() As Date Implements IProject.StartDate
        Get
            ' Each of the six date properties reads through DateOf and writes through SetDate, so
            ' they share the rule that Date.MinValue stands for an unset date.
            Return DateOf("StartDate")
        End Get
        Set(ByVal value As Date)
            SetDate("StartDate", value)
        End Set
    End Property

    Public Property ProjectedDate() As Date Implements IProject.ProjectedDate
        Get
            Return DateOf("ProjectedDate")
        End Get
        Set(ByVal value As Date)
            SetDate("ProjectedDate", value)
        End Set
    End Property

    Public Property EndDate() As Date Implements IProject.EndDate
        Get
            Return DateOf("EndDate")
        End Get
        Set(ByVal value As Date)
            SetDate("EndDate", value)
        End Set
    End Property

    Public Property EstimatedStartDate() As Date Implements IProject.EstimatedStartDate
        Get
            Return DateOf("EstimatedStartDate")
        End Get
        Set(ByVal value As Date)
            SetDate("EstimatedStartDate", value)
        End Set
    End Property

    Public Property EstimatedCompletionDate() As Date Implements IProject.EstimatedCompletionDate
        Get
            Return DateOf("EstimatedCompletionDate")
        End Get
        Set(ByVal value As Date)
            SetDate("EstimatedCompletionDate", value)
        End Set
    End Property

    Public Property EstimatedEndDate() As Date Implements IProject.EstimatedEndDate
        Get
            Return DateOf("EstimatedEndDate")
        End Get
        Set(ByVal value As Date)
            SetDate("EstimatedEndDate", value)
        End Set
    End Property

    ''' <summary>A date column; Date.MinValue when unset.</summary>
    Private Function DateOf(ByVal column As String) As Date
        Dim v As Object = GetColumnValue(column, Nothing)
        ' A Nothing value maps to Date.MinValue. Any other value is converted with CDate.
        Return If(v Is Nothing, Date.MinValue, CDate(v))
    End Function

    ''' <summary>Date.MinValue leaves the column unset.</summary>
    Private Sub SetDate(ByVal column As String, ByVal value As Date)
        ' Date.MinValue is written as Nothing, so reading it back through DateOf gives
        ' Date.MinValue again.
        SetColumnValue(column, If(value = Date.MinValue, Nothing, CObj(value)))
    End Sub

    ''' <summary>True for a project not saved yet or changed since it was read or saved.</summary>
    Public ReadOnly Property HasChanges() As Boolean Implements IProject.HasChanges
        Get
            ' A project with no row has never been stored, so it counts as changed. An Added,
            ' Modified or Deleted row also counts as changed.
            Return Row Is Nothing OrElse Row.RowState <> DataRowState.Unchanged
        End Get
    End Property

    ''' <summary>A project needs a name.</summary>
    Public Function IsValidData() As Boolean Implements IProject.IsValidData
        ' A name made only of spaces fails, because "  " trims to "".
        Return Name.Trim() <> ""
    End Function

    Public ReadOnly Property PrimeWindowID() As String Implements IProject.PrimeWindowID
        Get
            Return WID.Masters.Accounts.Project
        End Get
    End Property

    ''' <summary>Writes the project's row (a new one is inserted and takes its key).</summary>
    Public Overrides Sub Save()
        ' The view writes the row. MyBase.Save is not called.
        CType(m_view, ProjectView).UpdateBaseView(Me)
    End Sub

    Public Overrides Sub SaveAs(ByVal newName As String) Implements IProject.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    ''' <summary>Deletes the project; False when the database refuses (the project is still in use).</summary>
    Public Function DeleteProject() As Boolean Implements IProject.Delete
        ' With no row, or only a detached one, there is nothing stored to delete, so the call
        ' reports success.
        If Row Is Nothing OrElse Row.RowState = DataRowState.Detached Then Return True
        Try
            ' The row is marked deleted first, and then the view writes the deletion to the
            ' database.
            Row.Delete()
            CType(m_view, ProjectView).UpdateBaseView(Me)
            Return True
        Catch ex As Exception
            ' When the write throws, RejectChanges undoes the delete mark, so the project stays
            ' usable, and the caller gets False.
            Row.RejectChanges()
            Return False
        End Try
    End Function

    Protected Overrides Function GetView() As IBaseView
        ' Returns the ProjectView the project was built with.
        Return m_view
    End Function
End Class
