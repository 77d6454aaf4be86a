''' <summary>
''' Excise type of duty master record (tblExciseTypeOfDuty): a name, a description and whether the
''' duty shows in reports and on invoices.
''' </summary>
<Serializable()> _
Public Class ExciseTypeOfDuty
    Inherits BaseMasterEntity
    Implements IExciseTypeOfDuty

    Public Sub New(ByVal _view As ExciseTypeOfDutyView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As ExciseTypeOfDutyView)
        MyBase.New(_view)
    End Sub

    ''' <summary>A new duty type of the company's duty type list.</summary>
    Public Sub New()
        MyBase.New(New ExciseTypeOfDutyView())
    End Sub

    Public ReadOnly Property View() As IExciseTypeOfDutyView Implements IExciseTypeOfDuty.View
        Get
            Return CType(m_view, IExciseTypeOfDutyView)
        End Get
    End Property

    Public Overrides Property Name() As String Implements IExciseTypeOfDuty.Name
        Get
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Name", value)
        End Set
    End Property

    Public Property Description() As String Implements IExciseTypeOfDuty.Description
        Get
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Description", value)
        End Set
    End Property

    Public Property ShowInReport() As Boolean Implements IExciseTypeOfDuty.ShowInReport
        Get
            Return CBool(GetColumnValue("ShowInReport", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("ShowInReport", value)
        End Set
    End Property

    Public Property ShowInInvoice() As Boolean Implements IExciseTypeOfDuty.ShowInInvoice
        Get
            Return CBool(GetColumnValue("ShowInInvoice", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("ShowInInvoice", value)
        End Set
    End Property

    Public Property AliasName() As String Implements IExciseTypeOfDuty.AliasName
        Get
            Return CStr(GetColumnValue("AliasName", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("AliasName", value)
        End Set
    End Property

    Public Overloads ReadOnly Property RemoteID() As String Implements IExciseTypeOfDuty.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    ''' <summary>The duty type's key.</summary>
    Public ReadOnly Property Code() As Integer Implements IExciseTypeOfDuty.Code
        Get
            Return PrimaryKey
        End Get
    End Property

    Public ReadOnly Property ID() As Integer Implements IExciseTypeOfDuty.ID
        Get
            Return PrimaryKey
        End Get
    End Property

    ''' <summary>A duty type needs a name.</summary>
    Public Overrides Function IsValid() As Boolean
        Return Name.Trim <> ""
    End Function

    ''' <summary>Writes the duty type to the company (a new one gets its key).</summary>
    Public Overrides Sub Save()
        If Not IsValid() Then Throw New ApplicationException("The type of duty needs a name.")
        m_view.UpdateBaseView(Me)
    End Sub

    ''' <summary>Save with isSaveAs: saves a copy of the duty type as a new record.</summary>
    Public Overloads Sub Save(ByVal isSaveAs As Boolean) Implements IExciseTypeOfDuty.Save
        If isSaveAs Then CreateOldPrimaryKey()
        Save()
    End Sub

    Public Overrides Sub SaveAs(ByVal newName As String) Implements IExciseTypeOfDuty.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    ''' <summary>Deletes the duty type with this key from the company (nothing when there is none).</summary>
    Public Sub DeleteByID(ByVal id As Integer) Implements IExciseTypeOfDuty.DeleteByID
        Dim row As DataRow = m_view.GetDataRowByPrimaryKey(id)
        If row Is Nothing Then Return
        Dim entity As IBaseEntity = m_view.GetEntity(row)
        row.Delete()
        m_view.UpdateBaseView(entity)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function
End Class
