' A child collection of EmployeeClassRelation entities for one Employee, backed by the
' EmployeeClassRelation table keyed on ID and tied to its owner through the EmployeeID column.
' Rows become entities through GetEntityFromDataRow, GetByPrimaryKey looks up a single row by ID,
' and GetXML joins the XML of each entity in view order.
Imports BELMEVEL.Common
Imports TPPIAPI


<Serializable()> _
Public Class EmployeeClassRelationView
    Inherits BaseChildView
    Implements IEmployeeClassRelationView

#Region "Constructors"
    ''' <summary>
    ''' bLoadAllData is accepted but not read, so every constructor reaches the base with the same
    ''' table and key names.
    ''' </summary>
    Public Sub New(ByVal owner As Employee, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "EmployeeClassRelation", "ID")

        m_OwnerEntity = owner

    End Sub

    Public Sub New(ByVal owner As Employee)
        Me.New(owner, True)
    End Sub

    ''' <summary>
    ''' With no owner, OwnerView returns Nothing.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, True)
    End Sub

#End Region
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "EmployeeID"
        End Get
    End Property
#Region "Public Methods"

    ''' <summary>The employee that owns these relations (Nothing without one).</summary>
    Public ReadOnly Property OwnerView() As IEmployee Implements IEmployeeClassRelationView.OwnerView
        Get
            Return TryCast(m_OwnerEntity, IEmployee)
        End Get
    End Property

    ''' <summary>The XML of every relation in the view, one after another.</summary>
    Public Function GetXML() As String Implements IEmployeeClassRelationView.GetXML
        Dim xml As String = ""
        For i As Integer = 0 To Count - 1
            ' CType throws InvalidCastException if an entity in the view is not an
            ' EmployeeClassRelation.
            xml &= CType(GetEntity(i), EmployeeClassRelation).GetXML()
        Next
        Return xml
    End Function

    ''' <summary>
    ''' An id with no matching row yields Nothing instead of an exception.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Dim row As DataRow = GetDataRow(id)

        If Not row Is Nothing Then
            Return GetEntityFromDataRow(row)
        End If
        Return Nothing
    End Function

#End Region
#Region "Protected Methods"
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New EmployeeClassRelation(Me, row)
    End Function

#End Region

End Class
