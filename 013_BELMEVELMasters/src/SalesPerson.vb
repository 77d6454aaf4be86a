Imports Common
Imports TPPIAPI

''' <summary>
''' Salesperson entity holding a name, a commission value and a commission type. Get instances
''' through SalesPersonView.
''' </summary>
<Serializable()> Public Class SalesPerson
    Inherits BasemasterEntity
    Implements ISalesPerson

    Shared Sub New()
    End Sub

    Public Sub New(ByVal _view As SalesPersonView, ByVal row As DataRow)
        mybase.new(CType(_view, BaseView))
        ' Fields are filled from the row only after the base constructor has attached the
        ' view.
        DoLoad(row)
    End Sub

    Public Sub New(ByVal _view As SalesPersonView)
        mybase.New(CType(_view, BaseView))
    End Sub

    Public Sub New()
        mybase.New(Nothing)

    End Sub
    ''' <summary>
    ''' Each read builds a new SalesPersonView through GetView, so two reads never return the
    ''' same instance.
    ''' </summary>
    Public ReadOnly Property View() As ISalesPersonView Implements ISalesPerson.View
        get
            Return (CType(Me.GetView, ISalesPersonView))
        End Get
    End Property
    Public ReadOnly Property RemoteID as String Implements ISalesPerson.RemoteID
        Get
            Return(Me.RemoteIDm)
        End Get
    End Property
    Private Property AlterID As Integer
        Get
            Return(Me.AlterIDm)
        End Get
        Set (value As Integer)
            Me.AlterIDm = value
        End Set
    End Property
    Public Property SalesPersonName As String Implements ISalesPerson.SalesPersonName
        Get
            Return(Me.salesperson_namem)
        End Get
        Set (value As String)
            Me.salesperson_namem = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal keeps commission values exact in base ten. For example, 0.1 is stored as exactly
    ''' 0.1.
    ''' </summary>
    Public Property Commission As Decimal Implements ISalesPerson.Commission
        Get
            Return(Me.commissionm)
        End Get
        Set (value As Decimal)
            Me.commissionm = value
        End Set
    End Property
    Public Property CommissionType As eCommissionType Implements ISalesPerson.CommissionType
        Get
            Return(Me.commission_typem)
        End Get
        Set (value As eCommissionType)
            ' commission_typem and Commission_typem are the same field, because Visual Basic
            ' names are case-insensitive.
            Me.Commission_typem = value
        End Set
    End Property
    Public Overrides Sub Delete() Implements ISalesPerson.Delete
        MyBase.Delete
    End Sub
    Public Overrides Function IsValid() As Boolean Implements ISalesPerson.IsValid
        Return(InternalIsValid())
    End Function
    ''' <summary>
    ''' Save discards the Boolean returned by InternalSave.
    ''' </summary>
    Public Overrides Sub Save() Implements ISalesPerson.Save
        InternalSave()
    End Sub
    Public Sub SaveAs(newName As String) Implements ISalesPerson.SaveAs
        MyBase.SaveAs(newName)
    End Sub
    Private Sub HasPermissionToSave()
    End Sub
    Private Sub HasPermissionToDelete()
      Throw New System.Exception ("You do not have enough rights to delete sales persons.")
    End Sub
    
    Public Overrides Function GetXML() As String Implements ISalesPerson.GetXML
        Return(DoGetXML(CType(Me.View, SalesPersonView)))
    End Function
    Public Overrides Function LoadXML(xml As String) As Boolean Implements ISalesPerson.LoadXML
        ' Import and export each use a fresh view obtained from View.
        Return(Doloadxml(xml, CType(Me.View, SalesPersonView)))
    End Function
    Private Function InternalIsValid() As Boolean
    End Function
    Private Function InternalSave() As Boolean
    End Function
    Protected Overloads Overrides Function GetView() As Common.IBaseView
        return(New SalesPersonView())
    End Function
    ''' <summary>
    ''' Both alias members always return Nothing, so callers must handle Nothing.
    ''' </summary>
    Public Function CreateAliasRow() As IAliasSalesPerson Implements ISalesPerson.CreateAliasRow
        Return Nothing
    End Function
    Public ReadOnly Property [Alias] As IAliasSalesPersonView Implements ISalesPerson.[Alias]
        Get
            Return Nothing
        End Get
    End Property
End Class
