<Serializable()> _
Partial Public Class BudgetLedger
    Inherits BaseChildEntity
    Implements IBudgetLedger

#Region " IBudgetLedger Interface Implementation "

    ''' <summary>
    ''' Holds the amount for one ledger within one budget period, through a BudgetLedgerView whose
    ''' owner is that period.
    ''' </summary>
    Public Sub New(ByVal _view As BudgetLedgerView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BudgetLedgerView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException when the base view is not an IBudgetLedgerView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IBudgetLedgerView Implements IBudgetLedger.View
        Get
            Return CType(MyBase.View, IBudgetLedgerView)
        End Get
    End Property

    ''' <summary>The budget period the entry belongs to; the period sets it when it makes the entry.</summary>
    Friend budgetPeriod As BudgetPeriod
    Private m_CostCentre As ICostCentre
    Private m_Ledger As ILedger

    ''' <summary>
    ''' The new view is owned by this entry's period, so budgetPeriod must be set before this runs.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return New BudgetLedgerView(Me.budgetPeriod)
    End Function

    Private m_dbAmount As Decimal
    Public Property Amount() As Decimal Implements IBudgetLedger.Amount
        Get
            Return m_dbAmount
        End Get
        Set(ByVal value As Decimal)
            m_dbAmount = value
        End Set
    End Property

    Private m_bIsTransaction As Boolean
    Public Property IsTransaction() As Boolean Implements IBudgetLedger.IsTransaction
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
    Public ReadOnly Property BudgetPeriodID() As Integer Implements IBudgetLedger.BudgetPeriodID
        Get
            Return Me.budgetPeriod.PrimaryKey
        End Get
    End Property
    ''' <summary>
    ''' The cost centre and the ledger are stored separately, so either may be set without the
    ''' other.
    ''' </summary>
    Public Property BudgetCostCentre() As ICostCentre Implements IBudgetLedger.BudgetCostCentre
        Get
            Return m_CostCentre
        End Get
        Set(ByVal value As ICostCentre)
            m_CostCentre = value
        End Set
    End Property

    Public Property Ledger() As ILedger Implements IBudgetLedger.Ledger
        Get
            Return m_Ledger
        End Get
        Set(ByVal value As ILedger)
            m_Ledger = value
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
        'The base class store method takes care of storing the object to the system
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
