' Holds one master budget record on top of BaseMasterEntity and exposes it through IBudget: its
' name, its parent budget with the cached parent key, and the project-wise and
' auto-calculate-group flags. Save and Delete each run a permission hook before the base class
' acts. SaveAs renames and then saves. BudgetPeriods builds a fresh BudgetPeriodView owned by this
' budget on every read, and CreateBudgetPeriod places a new period in such a view.
<Serializable()> _
 Partial Public Class Budget
    Inherits BaseMasterEntity
    Implements BELMEVEL.IBudget

    Shared sm_TableName As String = "Budget"

    ''' <summary>
    ''' Hands both the view and an existing data row to BaseMasterEntity, unlike the other two
    ''' constructors, which pass no row.
    ''' </summary>
    Public Sub New(ByVal _view As BudgetView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BudgetView)
        MyBase.New(_view)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

#Region " IBudget Interface Implementation "

#Region "  Properties  "

    ''' <summary>
    ''' Shadows the base View and casts it to IBudgetView, so the read throws if the base view is of
    ''' any other type.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IBudgetView Implements IBudget.View
        Get
            Return CType(MyBase.View, IBudgetView)
        End Get
    End Property

    Public Overloads ReadOnly Property RemoteID() As String Implements IBudget.RemoteID
        Get

            Return m_sRemoteID
        End Get
    End Property

    Private Property AlterID() As Integer
        Get

            Return m_iAlterID
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property BudgetName() As String Implements IBudget.BudgetName
        Get

            Return m_sBudgetName
        End Get
        Set(ByVal Value As String)

            m_sBudgetName = Value
        End Set
    End Property

    Public Property ParentBudget() As IBudget Implements IBudget.ParentBudget
        Get
            Return m_ParentBudget
        End Get
        Set(ByVal Value As IBudget)

            m_ParentBudget = Value
            ' The key is copied from the new value when it is set, so the parent must not be
            ' Nothing, and m_iParentBudget only tracks later changes through this setter.
            m_iParentBudget = m_ParentBudget.PrimaryKey
        End Set
    End Property

#Region "Table Columns "

    Dim m_iAlterID As Integer
    Dim m_sRemoteID As String
    Dim m_sBudgetName As String
    Dim m_ParentBudget As IBudget
    Dim m_iParentBudget As Integer
    Dim m_bIsProjectWise As Boolean
    Dim m_bAutoCalculateGroup As Boolean
    Friend Property Childs() As String
        Get
            Return m_sChilds
        End Get
        Set(ByVal Value As String)
            m_sChilds = Value
        End Set
    End Property
    Dim m_sChilds As String = "0"

    Friend Property RefreshID() As eRefreshID
        Get
            Return m_iRefreshID
        End Get
        Set(ByVal Value As eRefreshID)
            m_iRefreshID = Value

        End Set
    End Property
    ''' <summary>
    ''' Every new instance starts with eRefreshID.None until the Friend setter changes it.
    ''' </summary>
    Dim m_iRefreshID As eRefreshID = eRefreshID.None

#End Region

    Public Property IsProjectWise() As Boolean Implements IBudget.IsProjectWise
        Get
            Return m_bIsProjectWise
        End Get
        Set(ByVal value As Boolean)
            m_bIsProjectWise = value
        End Set

    End Property

    Public Property AutoCalculateGroup() As Boolean Implements IBudget.AutoCalculateGroup
        Get
            Return m_bAutoCalculateGroup
        End Get
        Set(ByVal value As Boolean)
            m_bAutoCalculateGroup = value
        End Set

    End Property

#End Region

#Region "  Methods  "

    Public Overrides Function IsValid() As Boolean

        '	Ensures that the base class is in a valid state		
        Return InternalIsValid()
    End Function

    ''' <summary>
    ''' The permission hook runs before the base delete, so anything it throws stops the delete.
    ''' </summary>
    Public Overrides Sub Delete()
        HasPermissionToDelete()
        MyBase.Delete()
    End Sub

    ''' <summary>
    ''' The permission hook runs first, and the base save happens only when InternalSave returns
    ''' True.
    ''' </summary>
    Public Overrides Sub Save()
        HasPermissionToSave()
        If InternalSave() = True Then MyBase.Save()
    End Sub

    ''' <summary>
    ''' Steps run in order: the base SaveAs gets the new name, the name property is set to it, and
    ''' then Save runs the permission hook and the conditional base save.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String) Implements IBudget.SaveAs
        MyBase.SaveAs(newName)
        Me.BudgetName = newName
        Me.Save()
    End Sub

    Public Overrides Function GetXML() As String
        GetXML = ""
    End Function

    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean
        LoadXML = False
    End Function

#End Region

#Region "  Internal implementation  "

    Protected Overrides Function GetView() As IBaseView
        Return m_view

    End Function

    Private Function InternalIsValid() As Boolean
        InternalIsValid = True
    End Function

    Private Function InternalSave() As Boolean
    End Function

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub

#End Region

    ''' <summary>
    ''' The period is created in the view that BudgetPeriods returns, and its range starts and ends
    ''' at the current time; nothing here saves it.
    ''' </summary>
    Public Function CreateBudgetPeriod() As IBudgetPeriod Implements IBudget.CreateBudgetPeriod
        'CHECK EFFECTIVE FROM DATE CANNOT BE DUPLICATED. THIS IS DONE IN BUDGETPERIOD 
        'SAVE() FUNCTION.
        Dim pBudgetPeriod As New BudgetPeriod(Me.BudgetPeriods, Nothing)
        pBudgetPeriod.DateRange = New BELMEVEL.Date.DateRange(DateTime.Now, DateTime.Now)
        CreateBudgetPeriod = pBudgetPeriod
    End Function

    ''' <summary>
    ''' Each read creates a new view with this budget as owner and False as its second argument, so
    ''' callers do not share one instance.
    ''' </summary>
    Public ReadOnly Property BudgetPeriods() As IBudgetPeriodView Implements IBudget.BudgetPeriods
        Get
            Return New BudgetPeriodView(Me, False)
        End Get
    End Property

    Private Function CheckDuplicateDateRange() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Nothing is released at this level, and control reaches MyBase.Dispose whether or not the
    ''' budget was already disposed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Not Me.IsDisposed Then
            If disposing Then
                ' code to dispose the class members
            End If
        End If
        ' Release unmanaged resources. If disposing is false, 
        ' only the following code is executed.

        ' Note that this is not thread safe.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
