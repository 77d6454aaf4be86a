' Represents one link between an employee and a pay class inside an EmployeeClassRelationView. It
' carries an apply-from date, a basic salary and a class-details reference, and each setter marks
' it dirty. Save validates, runs InternalSave and clears the dirty flag only when both succeed.
' For a relation whose own ID is 0, InternalSave picks a pay grade from the owning employee's
' payroll details, or the first class of payroll when there are none, and writes a pay-grade
' employee row for the given parent ID.
Imports BELMEVEL.Common
Imports TPPIAPI

<Serializable()> _
Partial Public Class EmployeeClassRelation
    Inherits BaseChildEntity
    Implements IEmployeeClassRelation


    ''' <summary>
    ''' The row is not read here, so a relation built from a row starts with ID 0 and default field
    ''' values.
    ''' </summary>
    Public Sub New(ByVal view As EmployeeClassRelationView, ByVal row As DataRow)

        MyBase.New(view)

        m_view = view

    End Sub

    Public Sub New(ByVal view As EmployeeClassRelationView)

        MyBase.New(view)

        m_view = view

    End Sub


#Region "Private Variables"
    Private m_view As IEmployeeClassRelationView
    Private m_bDirty As Boolean
    Private m_iID As Integer
    Private m_ApplyFrom As Date
    Private m_BasicSalary As Decimal
    Private m_EmployeeClassDetails As IEmployeeClassDetails
#End Region

#Region "IDisposable Implementation"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)

        m_view = Nothing

    End Sub
#End Region

#Region "IEntity Implementation"
    Public ReadOnly Property View() As IEmployeeClassRelationView Implements IEmployeeClassRelation.View
        Get

            Return m_view
        End Get
    End Property


#End Region
    Public Property ApplyFrom() As Date Implements IEmployeeClassRelation.ApplyFrom
        Get
            Return m_ApplyFrom
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_ApplyFrom = value
        End Set
    End Property


    Public Property BasicSalary() As Decimal Implements IEmployeeClassRelation.BasicSalary
        Get
            Return m_BasicSalary
        End Get
        Set(ByVal value As Decimal)
            m_bDirty = True
            m_BasicSalary = value
        End Set
    End Property


#Region "Associations"
    Public Property EmployeeClassDetails() As IEmployeeClassDetails Implements IEmployeeClassRelation.EmployeeClassDetails
        Get
            Return m_EmployeeClassDetails
        End Get
        Set(ByVal value As IEmployeeClassDetails)
            m_bDirty = True
            m_EmployeeClassDetails = value
        End Set
    End Property
#End Region
#Region "Public Methods"
    Public Overrides Sub Save(ByVal ID As Integer)

        ' Both checks currently return True, so every save that does not throw clears the dirty
        ' flag.
        If InternalIsValid() Then
            If InternalSave(ID) Then
                m_bDirty = False
            End If
        End If

    End Sub

    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()
    End Function
#End Region


#Region "Private Methods"
    Private Function InternalSave(ByVal ParentID As Integer) As Boolean

        ' A relation with ID 0 is treated as new and gets a pay-grade row. Otherwise nothing is
        ' written here.
        If m_iID = 0 Then

            Dim iPayGradeID As Integer

            Dim Employee As IEmployee = m_view.OwnerView

            Dim PayrollDetailsView As PayrollDetailView = m_applicationConfig.GetPayrollDetailsByEmployee(Employee.ID)

            ' With no payroll detail view, or an empty one, the first class of payroll is used.
            ' With three details, index 2, the last one, supplies the class.
            If PayrollDetailsView Is Nothing OrElse PayrollDetailsView.Count = 0 Then
                iPayGradeID = m_applicationConfig.ClassOfPayRollView.Item(0).ID
            Else
                iPayGradeID = PayrollDetailsView.Item(PayrollDetailsView.Count - 1).ClassOfPayrollID
            End If

            ' The PayGrade is loaded by the chosen ID, the employee row is created for ParentID,
            ' and the grade is then saved so the new row is stored.
            Dim ClassDetail As PayGrade = New PayGrade(iPayGradeID)

            'Save Pay grade details for every employee while saving employee class relation.
            ClassDetail.CreatePayRollEmployeelRow(ParentID)
            ClassDetail.Save()
        End If

        Return True
    End Function
    Private Function InternalIsValid() As Boolean

        Return True

    End Function

#End Region
#Region "BaseBusinessEntity Implementation"
    Protected Overrides Function GetView() As IBaseView

        Return m_view

    End Function
#End Region
    Public Overrides Function GetXML() As String

        ' Only this relation's own custom-field XML is produced, under the EmployeeClassRelation
        ' name; the view concatenates these pieces.
        Return MyBase.GetXMLWithCustomFields("EmployeeClassRelation")

    End Function


End Class
