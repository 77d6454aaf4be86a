''' <summary>
''' Represents one entry of an employee class's list, holding a head ID and a head type, as a child
''' entity whose Save receives the parent's ID. EmployeeClassListView creates these entries for an
''' owning EmployeeClassDetails, reads single rows from the EmployeeClassList table by
''' EmployeeClassListID, and passes EmployeeClassDetailsID to its base as the key field. Saving
''' reaches the base save only for a dirty entry that passes InternalSave, which returns True in
''' every case here.
''' </summary>
<Serializable()> _
Public Class EmployeeClassList
    Inherits BaseChildEntity
    Implements IEmployeeClassList


#Region " Class Member Declarations "
    Private m_iHeadID As Integer
    Private m_eHeadType As Enums.eEmployeeClassListHeadType

#End Region

#Region " Enums "

#End Region

#Region " Constructors "

    Public Sub New(ByVal view As EmployeeClassListView, ByVal row As DataRow)
        ' The row argument is not loaded by this constructor; fields stay at their defaults until
        ' LoadDataRow is called, as GetEntityFromDataRow does.
        MyBase.New(view)
    End Sub

    Public Sub New(ByVal view As EmployeeClassListView)
        MyBase.New(view)
    End Sub

#End Region

#Region " IEmployeeClassList Interface "

    ''' <summary>Fills the entity from one row of its table.</summary>
    Public Sub LoadDataRow(ByVal row As DataRow) Implements IEmployeeClassList.LoadDataRow
        FillFromDataRow(row)
    End Sub

    Public ReadOnly Property View() As IEmployeeClassListView Implements IEmployeeClassList.View
        Get
            ' GetView is overridden to return Nothing, so this is Nothing even when a view was
            ' passed in.
            Return Me.GetView
        End Get
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Property HeadID() As Integer Implements IEmployeeClassList.HeadID
        Get
            Return Me.m_iHeadID
        End Get
        Set(ByVal value As Integer)
            AssignPropertyValue(Me.m_iHeadID, value)
        End Set
    End Property


    Public Property HeadType() As Enums.eEmployeeClassListHeadType Implements IEmployeeClassList.HeadType
        Get
            Return Me.m_eHeadType
        End Get
        Set(ByVal value As Enums.eEmployeeClassListHeadType)
            AssignPropertyValue(Me.m_eHeadType, value)
        End Set
    End Property

    Public Overrides Sub Save(ByVal ParentID As Integer)
        ' ParentID is forwarded to the base save; a clean entry writes nothing.
        If bDirty = False Then Exit Sub ' if not dirty, then nothing to save
        If Me.InternalSave(ParentID) Then
            MyBase.Save(ParentID)
        End If
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid
    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Return Me.InternalIsValid
    End Function

    Private Function InternalIsValid() As Boolean
        Return True
    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Nothing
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

#End Region

End Class

#Region " Employee Class List View"
<Serializable()> _
Public Class EmployeeClassListView
    Inherits BaseChildView
    Implements IEmployeeClassListView

#Region "Constructors"
    Public Sub New(ByVal owner As EmployeeClassDetails, ByVal bLoadAllData As Boolean)
        ' bLoadAllData is not used; the owner, table name and key field go to the base.
        MyBase.New(owner, "EmployeeClassList", "EmployeeClassDetailsID")
    End Sub

    Public Sub New(ByVal owner As EmployeeClassDetails)
        Me.New(owner, False)
    End Sub
    Public Sub New()
        ' The parameterless form has no owner entity.
        MyBase.New(Nothing, "EmployeeClassList", "EmployeeClassDetailsID")
    End Sub
#End Region

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Returns an empty name rather than an owner field, overriding the base value.
            Return System.String.Empty
        End Get
    End Property


#Region " Entity Related "

    ''' <summary>A new class list row owned by this view.</summary>
    Public Function CreateNew() As IEmployeeClassList Implements IEmployeeClassListView.CreateNew
        ' Returns a new, unsaved entry bound to this view.
        Return New EmployeeClassList(Me)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Dim ds As DataSet, sSQL As String
        ' Returns the entry built from the first row. It returns Nothing for no dataset, a table
        ' count other than one, or no rows.
        sSQL = "Select * From EmployeeClassList Where EmployeeClassList.EmployeeClassListID=" & id
        ds = WCLcs.WCLDB.ExecuteReader(sSQL)
        If Not ds Is Nothing Then
            If ds.Tables.Count = 1 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return Me.GetEntityFromDataRow(ds.Tables(0).Rows(0))
            End If
        End If
        Return Nothing
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Dim o As IEmployeeClassList
        o = New EmployeeClassList(Me)
        o.LoadDataRow(row)
        Return o
    End Function


#End Region
End Class

#End Region
