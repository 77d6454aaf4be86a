''' <summary>
''' A loan granted to one employee. All setters go through AssignPropertyValue, and Save
''' persists only while bDirty is True.
''' </summary>
Public Class EmployeeLoan
    Inherits BaseMasterEntity
    Implements IEmployeeLoan

#Region " Class Member Declarations "
    Private m_oEmployee As IEmployee
    Private m_oLoan As ILoan
    Private m_dApplicationDate As Date
    Private m_dInterestRate As Decimal
    Private m_dLoanAmount As Decimal
    Private m_dMaxCarryForwardAmount As Decimal
    Private m_iNoOfInstallment As Integer
    Private m_dSanctionDate As Date
    Private m_dTotalAmount As Decimal
    Private mAlterID As Integer
    Private m_iEmployeeID As Integer
    Private m_iLoanID As Integer
#End Region
#Region " Enums "

#End Region

#Region " Constructors "

    Public Sub New(ByVal view As EmployeeLoanView, ByVal row As DataRow)
        MyBase.New(view)
        CType(Me, IEmployeeLoan).LoadDataRow(row)
    End Sub

    Public Sub New(ByVal view As EmployeeLoanView)
        MyBase.New(view)
    End Sub

    ''' <summary>
    ''' Passes Nothing as the view.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub


#End Region

#Region " IEmployeeLoan Interface "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    ''' <summary>Fills the entity from one row of its table.</summary>
    Public Sub LoadDataRow(ByVal row As DataRow) Implements IEmployeeLoan.LoadDataRow
        FillFromDataRow(row)
    End Sub

    Public ReadOnly Property View() As IEmployeeLoanView Implements IEmployeeLoan.View
        Get
            Return Me.GetView
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IEmployeeLoan.RemoteID
        Get
            Return "EmployeeLoan"
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
            Return Me.mAlterID
        End Get
        Set(ByVal value As Integer)
            Me.mAlterID = value
        End Set
    End Property

    Public Property Employee() As IEmployee Implements IEmployeeLoan.Employee
        Get
            Return Me.m_oEmployee
        End Get
        Set(ByVal Value As IEmployee)
            AssignPropertyValue(Me.m_oEmployee, Value)
        End Set
    End Property

    Public Property Loan() As ILoan Implements IEmployeeLoan.Loan
        Get
            Return Me.m_oLoan
        End Get
        Set(ByVal Value As ILoan)
            AssignPropertyValue(Me.m_oLoan, Value)
        End Set
    End Property

    Public Property ApplicationDate() As Date Implements IEmployeeLoan.ApplicationDate
        Get
            Return Me.m_dApplicationDate
        End Get
        Set(ByVal value As Date)
            AssignPropertyValue(Me.m_dApplicationDate, value)
        End Set
    End Property

    Public Property InterestRate() As Decimal Implements IEmployeeLoan.InterestRate
        Get
            Return Me.m_dInterestRate
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_dInterestRate, value)
        End Set
    End Property

    Public Property LoanAmount() As Decimal Implements IEmployeeLoan.LoanAmount
        Get
            Return Me.m_dLoanAmount
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_dLoanAmount, value)
        End Set
    End Property

    Public Property MaxCarryForwardAmount() As Decimal Implements IEmployeeLoan.MaxCarryForwardAmount
        Get
            Return Me.m_dMaxCarryForwardAmount
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_dMaxCarryForwardAmount, value)
        End Set
    End Property

    Public Property NoOfInstallment() As Integer Implements IEmployeeLoan.NoOfInstallment
        Get
            Return Me.m_iNoOfInstallment
        End Get
        Set(ByVal value As Integer)
            AssignPropertyValue(Me.m_iNoOfInstallment, value)
        End Set
    End Property

    Public Property SanctionDate() As Date Implements IEmployeeLoan.SanctionDate
        Get
            Return Me.m_dSanctionDate
        End Get
        Set(ByVal value As Date)
            AssignPropertyValue(Me.m_dSanctionDate, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing in this class derives it from LoanAmount, InterestRate or
    ''' NoOfInstallment.
    ''' </summary>
    Public Property TotalAmount() As Decimal Implements IEmployeeLoan.TotalAmount
        Get
            Return Me.m_dTotalAmount
        End Get
        Set(ByVal value As Decimal)
            AssignPropertyValue(Me.m_dTotalAmount, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns False for every loan. It is not derived from TotalAmount, installments or any
    ''' repayment.
    ''' </summary>
    Public ReadOnly Property LoanPaid() As Boolean Implements IEmployeeLoan.LoanPaid
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, so View is Nothing for every loan.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return Nothing
    End Function

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid
    End Function

    ''' <summary>
    ''' The base save runs only for a dirty entity whose InternalSave returns True.
    ''' </summary>
    ''' <summary>The loan's EmployeeLoanID; -1 until it is saved.</summary>
    Private mKey As Integer = -1

    Public Overrides ReadOnly Property PrimaryKey() As Integer
        Get
            Return mKey
        End Get
    End Property

    Public Overrides Sub Save()
        If bDirty = False Then Exit Sub 'if not dirty, then nothing to save
        PluginManager.RunPreSave(Me)
        If Me.InternalSave Then
            MyBase.Save()
        End If
        PluginManager.RunPostSave(Me)
    End Sub

    Public Overrides Sub Delete()
        'Since Master entities are assumed to represent reusable masters in the system, they
        'should not be deleted easily. They are not blocked specifically. It is the onus of the
        'client application to verify when Delete can be called or not.
        mbSynchActionDelete = True
    End Sub

    ''' <summary>
    ''' Returns True for every state, so validation never blocks a save.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Order matters here. Repayment data is updated only after validation passes and before
    ''' MyBase.Save. An invalid loan never reaches the update, and the base save runs after it.
    ''' </summary>
    Private Function InternalSave() As Boolean
        If Not Me.InternalIsValid Then Return False

        ' The total repaid is the amount with simple interest at the yearly rate over the months
        ' of the installments.
        TotalAmount = Math.Round(LoanAmount + LoanAmount * InterestRate / 100D * NoOfInstallment / 12D, 2)
        Dim values As Object() = {m_iEmployeeID, m_iLoanID, LoanAmount, NoOfInstallment, InterestRate, ApplicationDate, SanctionDate, MaxCarryForwardAmount, TotalAmount, mKey}
        If mKey = -1 Then
            mKey = CInt(PayrollQuery.Scalar("INSERT INTO EmployeeLoan (EmployeeID, LoanID, LoanAmount, NoOfInstallment, InterestRate, ApplicationDate, SanctionDate, MaxCarryForwardAmount, TotalAmount) VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8); SELECT SCOPE_IDENTITY()", values))
        Else
            PayrollQuery.Scalar("UPDATE EmployeeLoan SET EmployeeID = @P0, LoanID = @P1, LoanAmount = @P2, NoOfInstallment = @P3, InterestRate = @P4, ApplicationDate = @P5, SanctionDate = @P6, MaxCarryForwardAmount = @P7, TotalAmount = @P8 WHERE EmployeeLoanID = @P9", values)
        End If

        Me.UpdateLoanRepaymentData()

        Return True
    End Function

    ''' <summary>
    ''' The loan's repayment schedule (LoanRepaymentTbl), made again: one installment a month from
    ''' the month after the sanction, each repaying an equal part of the amount and of the interest
    ''' (the last one what remains of them).
    ''' </summary>
    Private Sub UpdateLoanRepaymentData()
        PayrollQuery.Scalar("DELETE FROM LoanRepaymentTbl WHERE EmployeeLoanID = @P0", mKey)
        If NoOfInstallment <= 0 Then Return
        Dim interest As Decimal = TotalAmount - LoanAmount
        Dim principalPart As Decimal = Math.Round(LoanAmount / NoOfInstallment, 2), interestPart As Decimal = Math.Round(interest / NoOfInstallment, 2)
        For i As Integer = 1 To NoOfInstallment
            Dim principal As Decimal = If(i = NoOfInstallment, LoanAmount - principalPart * (NoOfInstallment - 1), principalPart)
            Dim interestDue As Decimal = If(i = NoOfInstallment, interest - interestPart * (NoOfInstallment - 1), interestPart)
            PayrollQuery.Scalar("INSERT INTO LoanRepaymentTbl (EmployeeLoanID, InstallmentNo, RepayDate, Principal, Interest, Amount) VALUES (@P0, @P1, @P2, @P3, @P4, @P5)", mKey, i, SanctionDate.Date.AddMonths(i), principal, interestDue, principal + interestDue)
        Next
    End Sub

#End Region

#Region " Employee loan screen "

    Public Property AcNmPkEmp() As Integer Implements IEmployeeLoan.AcNmPkEmp
        Get
            Return m_iEmployeeID
        End Get
        Set(ByVal value As Integer)
            AssignPropertyValue(m_iEmployeeID, value)
        End Set
    End Property

    Public Property AcTypePkLoan() As Integer Implements IEmployeeLoan.AcTypePkLoan
        Get
            Return m_iLoanID
        End Get
        Set(ByVal value As Integer)
            AssignPropertyValue(m_iLoanID, value)
        End Set
    End Property

    Public ReadOnly Property AcNameEmp() As AcName Implements IEmployeeLoan.AcNameEmp
        Get
            Return New AcName(If(m_oEmployee Is Nothing, "", m_oEmployee.Name), m_iEmployeeID)
        End Get
    End Property

    Public ReadOnly Property AcTypeLoan() As AcName Implements IEmployeeLoan.AcTypeLoan
        Get
            Return New AcName(If(m_oLoan Is Nothing, "", m_oLoan.LoanName), m_iLoanID)
        End Get
    End Property

    Private Function SaveLoan() As Boolean Implements IEmployeeLoan.Save
        Me.Save()
        Return True
    End Function

    Private Function DeleteLoan() As Boolean Implements IEmployeeLoan.Delete
        Me.Delete()
        Return True
    End Function

#End Region

#Region " Other Private Methods "

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The GetXML override provides the base functionality to return the entire list as XML.
    ''' You are required to implement the rest of the entites contribution to the XML.
    ''' </summary>
    ''' <returns>An XML string representing the entire contents of the list.</returns>
    ''' <remarks></remarks>
    Public Overrides Function GetXML() As String
        Return MyBase.GetXML
    End Function

    ''' <summary>
    ''' Loads the object from the passed XML string. The RemoteID property can be used to 
    ''' verify that the XML passed belongs to the current object. The function can change
    ''' one or more of the ID properties of the current object. This function is called
    ''' ONLY as a result of the ConflictResolver object's invokation.
    ''' </summary>
    ''' <param name="xml">An XML string that represents the object.</param>
    ''' <returns>Returns True if succesful. Throws an exception if failed.</returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
        Return MyBase.LoadXML(xml)
    End Function

#End Region
End Class

Public Class EmployeeLoanView
    Inherits BaseMasterView
    Implements IEmployeeLoanView


#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("EmployeeLoan", "EmployeeLoanID=" & enumEntityType.EmployeeLoan)
    End Sub

    Public Sub New()
        Me.New(False)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("EmployeeLoan", "EmployeeLoanID=" & enumEntityType.EmployeeLoan)
        ' Parentheses keep sFilter grouped when later conditions follow the trailing "And ".
        ' An empty string leaves Filter unchanged.
        If sFilter <> "" Then Me.Filter = "Where (" & sFilter & ") And "
    End Sub
#End Region

#Region " Entity Related "

    Public Function CreateEmployeeLoan() As IEmployeeLoan Implements IEmployeeLoanView.CreateEmployeeLoan
        Return New EmployeeLoan(Me)
    End Function

    ''' <summary>
    ''' Uses the first row. Returns Nothing unless exactly one table with at least one row comes
    ''' back.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal ID As Integer) As IBaseEntity
        Dim ds As DataSet, sSQL As String
        sSQL = "Select * From EmployeeLoan Where EmployeeLoan.EmployeeLoanID=" & ID
        ds = WCLcs.WCLDB.ExecuteReader(sSQL)
        If Not ds Is Nothing Then
            If ds.Tables.Count = 1 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return Me.GetEntityFromDataRow(ds.Tables(0).Rows(0))
            End If
        End If
        Return Nothing
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Dim o As IEmployeeLoan
        ' The new entity is bound to this view, then filled from the row by LoadDataRow.
        o = New EmployeeLoan(Me)
        o.LoadDataRow(row)
        Return o
    End Function

#End Region

End Class
