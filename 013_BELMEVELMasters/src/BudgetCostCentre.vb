<Serializable()> _
Partial Public Class BudgetCostCentre
    Inherits BaseChildEntity
    Implements IBudgetCostCentre

#Region " IBudgetCostCentre Interface Implementation "

    ''' <summary>
    ''' Holds the cost-centre amount for one budget period, through a BudgetCostCentreView whose
    ''' owner is that period.
    ''' </summary>
    Public Sub New(ByVal _view As BudgetCostCentreView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BudgetCostCentreView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException when the base view is not an IBudgetCostCentreView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IBudgetCostCentreView Implements IBudgetCostCentre.View
        Get
            Return CType(MyBase.View, IBudgetCostCentreView)
        End Get
    End Property

    ''' <summary>The budget period the entry belongs to; the period sets it when it makes the entry.</summary>
    Friend budgetPeriod As BudgetPeriod
    Private m_CostCentre As ICostCentre

    ''' <summary>
    ''' The new view is owned by this entry's period, so budgetPeriod must be set before this runs.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return New BudgetCostCentreView(Me.budgetPeriod)
    End Function

    Private m_dbAmount As Decimal
    Public Property Amount() As Decimal Implements IBudgetCostCentre.Amount
        Get
            Return m_dbAmount
        End Get
        Set(ByVal value As Decimal)
            m_dbAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Expenses and Income both start at zero until set.
    ''' </summary>
    Private m_dExpenses As Decimal = 0.0
    Public Property Expenses() As Decimal Implements IBudgetCostCentre.Expenses
        Get
            Return m_dExpenses
        End Get
        Set(ByVal value As Decimal)
            m_dExpenses = value
        End Set

    End Property
    Private m_dIncome As Decimal = 0.0
    Public Property Income() As Decimal Implements IBudgetCostCentre.Income
        Get
            Return m_dIncome
        End Get
        Set(ByVal value As Decimal)
            m_dIncome = value
        End Set

    End Property

    ''' <summary>
    ''' Reads the period's ID on every call. When budgetPeriod is Nothing, this raises
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property BudgetPeriodID() As Integer Implements IBudgetCostCentre.BudgetPeriodID
        Get
            Return Me.budgetPeriod.PrimaryKey
        End Get
    End Property

    Public Property CostCentre() As ICostCentre Implements IBudgetCostCentre.CostCentre
        Get
            Return m_CostCentre
        End Get
        Set(ByVal value As ICostCentre)
            m_CostCentre = value
        End Set

    End Property


    Public Overloads Overrides Sub Save(ByVal parentId As Integer)
        InternalSave(parentId)
    End Sub

    Public Overloads Overrides Function IsValid() As Boolean
        'Ensures that the base class is in a valid state		
        Return InternalIsValid()
    End Function


#End Region

    ''' <summary>
    ''' OwnerID goes to the base Save as the parent key. The result is True whenever the base Save
    ''' returns without throwing.
    ''' </summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        MyBase.Save(OwnerID)
        InternalSave = True
    End Function

    Private Function InternalIsValid() As Boolean

        '	Ensures that the base class is in a valid state
        Return MyBase.IsValid()
    End Function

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
