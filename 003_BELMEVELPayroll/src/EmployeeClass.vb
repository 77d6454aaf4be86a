''' <summary>
''' An employee class (pay cycle class) of the payroll master data, named by ClassName.
''' </summary>
<Serializable()> _
Public Class EmployeeClass
    Inherits BaseMasterEntity
    Implements IEmployeeClass

    Private m_View As EmployeeClassView

    Public Sub New(ByVal view As EmployeeClassView)
        MyBase.New(view)
        m_View = view
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    Public Property ClassName() As String Implements IEmployeeClass.ClassName
        Get
            Return MasterName
        End Get
        Set(ByVal value As String)
            MasterName = value
            MarkAsDirty()
        End Set
    End Property

    Public Overrides ReadOnly Property RemoteID() As String Implements IEmployeeClass.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Public Shadows ReadOnly Property View() As IEmployeeClassView Implements IEmployeeClass.View
        Get
            Return m_View
        End Get
    End Property

    ''' <summary>Saves a copy of this class under newName.</summary>
    Public Sub SaveAs(ByVal newName As String) Implements IEmployeeClass.SaveAs
        Dim copy As IEmployeeClass = CType(Clone(), IEmployeeClass)
        copy.ClassName = newName
        copy.Save()
    End Sub

    ''' <summary>Fills the class from one row of the EmployeeClass table.</summary>
    Public Sub LoadDataRow(ByVal row As DataRow) Implements IEmployeeClass.LoadDataRow
        FillFromDataRow(row)
    End Sub
End Class
