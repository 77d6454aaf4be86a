<Serializable()> _
Partial Public Class BudgetGroup
    Inherits BaseChildEntity
    Implements IBudgetGroup

#Region " IBudgetGroup Interface Implementation "

    ''' <summary>
    ''' Holds the amount for one account group within one budget period, through a BudgetGroupView
    ''' whose owner is that period.
    ''' </summary>
    Public Sub New(ByVal _view As BudgetGroupView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BudgetGroupView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException when the base view is not an IBudgetGroupView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IBudgetGroupView Implements IBudgetGroup.View
        Get
            Return CType(MyBase.View, IBudgetGroupView)
        End Get
    End Property

    ''' <summary>The budget period the entry belongs to; the period sets it when it makes the entry.</summary>
    Friend budgetPeriod As BudgetPeriod
    Private m_CostCentre As ICostCentre
    Private m_group As IAccountGroup

    ''' <summary>
    ''' The new view is owned by this entry's period, so budgetPeriod must be set before this runs.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return New BudgetGroupView(Me.budgetPeriod)
    End Function

    Private m_dbAmount As Decimal
    Public Property Amount() As Decimal Implements IBudgetGroup.Amount
        Get
            Return m_dbAmount
        End Get
        Set(ByVal value As Decimal)
            m_dbAmount = value
        End Set
    End Property

    Private m_bIsTransaction As Boolean
    Public Property IsTransaction() As Boolean Implements IBudgetGroup.IsTransaction
        Get
            Return m_bIsTransaction
        End Get
        Set(ByVal value As Boolean)
            m_bIsTransaction = value
        End Set

    End Property
    ''' <summary>
    ''' Reads the period's ID on every call. When budgetPeriod is Nothing, this raises
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property BudgetPeriodID() As Integer Implements IBudgetGroup.BudgetPeriodID
        Get
            Return Me.budgetPeriod.PrimaryKey
        End Get
    End Property

    ''' <summary>
    ''' The cost centre and the account group are stored separately, so either may be set without
    ''' the other.
    ''' </summary>
    Public Property BudgetCostCentre() As ICostCentre Implements IBudgetGroup.BudgetCostCentre
        Get
            Return m_CostCentre
        End Get
        Set(ByVal value As ICostCentre)
            m_CostCentre = value
        End Set
    End Property

    Public Property AccountGroup() As IAccountGroup Implements IBudgetGroup.AccountGroup
        Get
            Return m_group
        End Get
        Set(ByVal value As IAccountGroup)
            m_group = value
        End Set

    End Property

    Public Overloads Overrides Sub Save(ByVal parentId As Integer)
        InternalSave(parentId)
    End Sub

    Public Overloads Overrides Function IsValid() As Boolean
        'Ensures that the base class is in a valid state		
        Return InternalIsValid()
    End Function

    ''' <summary>
    ''' OwnerID goes to the base Save as the parent key. The result is True whenever the base Save
    ''' returns without throwing.
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        'The base class store method takes care of storing the object to the system
        MyBase.Save(OwnerID)
        InternalSave = True
    End Function

    Private Function InternalIsValid() As Boolean


        '	Ensures that the base class is in a valid state
        Return MyBase.IsValid()
    End Function

#End Region

    Public Overrides Function GetXML() As String
        GetXML = ""
    End Function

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

End Class
