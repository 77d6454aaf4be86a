' Holds one sales person record, with name, commission amount and commission type, and moves it
' between a data row, its fields and a SALESPERSON XML element. The view's row constructor fills
' the fields through DoLoad, and GetXML and LoadXML pass the same fields through DoGetXML and
' DoLoadXML. Those three forms must list the same five values in step. AlterIDm is kept by the
' base entity, while the remote ID is stored in this class.
Imports Common
Imports TPPIAPI

<Serializable()> Public Class SalesPerson
    Inherits BasemasterEntity
    Implements ISalesPerson

    Shared Sub New()
    End Sub

    Public Sub New(ByVal _view As SalesPersonView, ByVal row As DataRow)
        mybase.new(CType(_view, BaseView))
        ' A Nothing row leaves every field at its default, because DoLoad returns at once.
        DoLoad(row)
    End Sub

    Public Sub New(ByVal _view As SalesPersonView)
        mybase.New(CType(_view, BaseView))
    End Sub

    Public Sub New()
        mybase.New(Nothing)

    End Sub
    Public ReadOnly Property View() As ISalesPersonView Implements ISalesPerson.View
        get
            ' GetView is overridden below, so each read of View returns a new SalesPersonView, not
            ' the one passed to the constructor.
            Return (CType(Me.GetView, ISalesPersonView))
        End Get
    End Property
    Public ReadOnly Property RemoteID as String Implements ISalesPerson.RemoteID
        Get
            ' Reads this class's private RemoteIDm, which is set only by DoLoad and DoLoadXML. It
            ' stays Nothing until one of them supplies a value.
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
            Me.Commission_typem = value
        End Set
    End Property
    Public Overrides Sub Delete() Implements ISalesPerson.Delete
        MyBase.Delete
    End Sub
    Public Overrides Function IsValid() As Boolean Implements ISalesPerson.IsValid
        Return(InternalIsValid())
    End Function
    Public Overrides Sub Save() Implements ISalesPerson.Save
        InternalSave()
    End Sub
    Public Sub SaveAs(newName As String) Implements ISalesPerson.SaveAs
        MyBase.SaveAs(newName)
    End Sub
    Private Sub HasPermissionToSave()
    End Sub
    Private Sub HasPermissionToDelete()
      ' Every call raises a plain System.Exception with this message, so a refusal reaches callers
      ' as an exception rather than a return value.
      Throw New System.Exception ("You do not have enough rights to delete sales persons.")
    End Sub
    
    Public Overrides Function GetXML() As String Implements ISalesPerson.GetXML
        ' The interface View is cast back to the concrete SalesPersonView, which holds because
        ' GetView always builds that type.
        Return(DoGetXML(CType(Me.View, SalesPersonView)))
    End Function
    Public Overrides Function LoadXML(xml As String) As Boolean Implements ISalesPerson.LoadXML
        Return(Doloadxml(xml, CType(Me.View, SalesPersonView)))
    End Function
    Private Function InternalIsValid() As Boolean
    End Function
    Private Function InternalSave() As Boolean
    End Function
    Protected Overloads Overrides Function GetView() As Common.IBaseView
        return(New SalesPersonView())
    End Function
    Public Function CreateAliasRow() As IAliasSalesPerson Implements ISalesPerson.CreateAliasRow
        ' Both CreateAliasRow and Alias give Nothing, so callers must check the result before
        ' using it.
        Return Nothing
    End Function
    Public ReadOnly Property [Alias] As IAliasSalesPersonView Implements ISalesPerson.[Alias]
        Get
            Return Nothing
        End Get
    End Property
#Region " Fields and their row/XML form "
    ' The record's columns: RemoteID, AlterID, salesperson_name, commission, commission_type.
    Private RemoteIDm As String
    Private salesperson_namem As String
    Private commissionm As Decimal
    Private commission_typem As eCommissionType

    ''' <summary>Fills the fields from a row of the sales person table (columns it lacks are left as they are).</summary>
    Private Sub DoLoad(ByVal row As DataRow)
        If row Is Nothing Then Return
        Dim t As DataTable = row.Table
        If t.Columns.Contains("RemoteID") AndAlso Not row.IsNull("RemoteID") Then RemoteIDm = CStr(row("RemoteID"))
        If t.Columns.Contains("AlterID") AndAlso Not row.IsNull("AlterID") Then AlterIDm = CInt(row("AlterID"))
        If t.Columns.Contains("salesperson_name") AndAlso Not row.IsNull("salesperson_name") Then salesperson_namem = CStr(row("salesperson_name"))
        If t.Columns.Contains("commission") AndAlso Not row.IsNull("commission") Then commissionm = CDec(row("commission"))
        ' commission_type is stored as an integer and cast to eCommissionType without a range
        ' check, so a number outside the enum still loads as that number.
        If t.Columns.Contains("commission_type") AndAlso Not row.IsNull("commission_type") Then commission_typem = CType(CInt(row("commission_type")), eCommissionType)
    End Sub

    ''' <summary>The record as a SALESPERSON element, one child per column.</summary>
    Private Function DoGetXML(ByVal view As SalesPersonView) As String
        ' Example: name "North", commission 2.5 and a commission type of value 1 give
        ' SALESPERSON_NAME North, COMMISSION 2.5 and COMMISSION_TYPE 1. Decimals are written in
        ' invariant form, and Nothing strings become empty elements.
        Return New XElement("SALESPERSON", _
            New XElement("REMOTEID", If(RemoteIDm, "")), _
            New XElement("ALTERID", AlterIDm), _
            New XElement("SALESPERSON_NAME", If(salesperson_namem, "")), _
            New XElement("COMMISSION", commissionm), _
            New XElement("COMMISSION_TYPE", CInt(commission_typem))).ToString()
    End Function

    ''' <summary>Reads the fields back from DoGetXML's form; False when the text is no SALESPERSON element.</summary>
    Private Function DoLoadXML(ByVal xml As String, ByVal view As SalesPersonView) As Boolean
        ' Parse throws on malformed text. A missing string child gives Nothing, but a missing or
        ' non-numeric ALTERID, COMMISSION or COMMISSION_TYPE throws after the earlier fields have
        ' already been overwritten.
        Dim x As XElement = XElement.Parse(xml)
        If x.Name.LocalName <> "SALESPERSON" Then Return False
        RemoteIDm = CStr(x.Element("REMOTEID"))
        AlterIDm = CInt(x.Element("ALTERID"))
        salesperson_namem = CStr(x.Element("SALESPERSON_NAME"))
        commissionm = CDec(x.Element("COMMISSION"))
        commission_typem = CType(CInt(x.Element("COMMISSION_TYPE")), eCommissionType)
        Return True
    End Function
#End Region

End Class
