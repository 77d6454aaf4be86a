''' <summary>
''' Brand master record with a Name and Description (tblBrand), saved through its view.
''' </summary>
<Serializable()> _
Public Class Brand
    Inherits BaseMasterEntity
    Implements IBrand

    Public Sub New(ByVal _view As BrandView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BrandView)
        MyBase.New(_view)
    End Sub

    Public Sub New()
        ' Each brand made this way gets its own fresh BrandView, not one the caller already holds.
        MyBase.New(New BrandView())
    End Sub

    Public ReadOnly Property View() As IBrandView Implements IBrand.View
        Get
            ' The constructors here all pass a BrandView, which implements IBrandView, so this
            ' cast succeeds for them.
            Return CType(m_view, IBrandView)
        End Get
    End Property

    Public Overrides Property Name() As String Implements IBrand.Name
        Get
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Name", value)
        End Set
    End Property

    Public Property Description() As String Implements IBrand.Description
        Get
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("Description", value)
        End Set
    End Property

    Public Overloads ReadOnly Property RemoteID() As String Implements IBrand.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Public Overrides Function IsValid() As Boolean
        ' IsValid calls Trim on Name, so a name of only spaces fails too: "  " trims to "" and
        ' gives False.
        Return Name.Trim <> ""
    End Function

    Public Overrides Sub Save()
        ' Validation comes first, so an invalid brand throws before UpdateBaseView runs and the
        ' view is left untouched.
        If Not IsValid() Then Throw New ApplicationException("The brand needs a name.")
        m_view.UpdateBaseView(Me)
    End Sub

    Public Overrides Sub SaveAs(ByVal newName As String) Implements IBrand.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    ''' <summary>Deletes the brand's row from the company.</summary>
    Public Overrides Sub Delete()
        ' Unlike Save, Delete does not call IsValid, so a brand with an empty name can still be
        ' deleted by its key.
        ExecuteIDCommand(CommandOperation.DeleteByKey)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function
End Class
