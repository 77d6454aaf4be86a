' Holds one price level record and moves it between a data row, its own fields and a PRICELEVEL
' XML element. A PriceLevelView builds instances through the row constructor, which fills Name and
' AlterID via DoLoad. GetXML and LoadXML pass those same two fields through DoGetXML and
' DoLoadXML. Name is kept in this class, while AlterID and RemoteID live in the base entity.
Imports Common
Imports TPPIAPI

<Serializable()> Public Class PriceLevel
    Inherits BaseMasterEntity
    Implements IPriceLevel

    Shared Sub New()
    End Sub

    Public Sub New(ByVal _view As PriceLevelView, ByVal row As DataRow)
        MyBase.New(CType(_view, BaseView))
        ' A Nothing row leaves every field at its default, because DoLoad returns at once.
        DoLoad(row)
    End Sub

    Public Sub New(ByVal _view As PriceLevelView)
        MyBase.new(CType(_view, BaseView))
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    Public ReadOnly Property RemoteID() As String Implements IPriceLevel.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
            Return MyBase.AlterIDm
        End Get
        Set(ByVal Value As Integer)
            MyBase.AlterIDm = Value
        End Set
    End Property

    Public ReadOnly Property View() As IPriceLevelView Implements IPriceLevel.View
        Get
            ' Me.GetView resolves to the override below, so each read of View yields a newly built
            ' PriceLevelView, not the view passed to the constructor.
            Return CType(Me.GetView, IPriceLevelView)
        End Get
    End Property

    Public Property Name() As String Implements IPriceLevel.Name
        Get
            Return Me.NameM
        End Get
        Set(ByVal Value As String)
            Me.NameM = value
        End Set
    End Property


    Public Overrides Function IsValid() As Boolean Implements IPriceLevel.IsValid
        Return Internalisvalid()
    End Function

    Public Overrides Sub Delete() Implements IPriceLevel.Delete
        MyBase.Delete()
    End Sub

    Public Overrides Sub Save() Implements IPriceLevel.Save
        InternalSave()
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IPriceLevel.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    Public Overrides Function GetXML() As String Implements IPriceLevel.GetXML
        Return (DoGetXML(CType(Me.View, PriceLevelView)))
    End Function

    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean Implements IPriceLevel.LoadXML
        Return (DoLoadXML(Xml,CType( Me.View, PriceLevelView)))
    End Function

    Protected Overloads Overrides Function GetView() As Common.IBaseView
        Return New PriceLevelView
    End Function


    Private Function InternalIsValid() As Boolean
    End Function

    Private Function InternalSave() As Boolean
    End Function

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub

#Region " Fields and their row/XML form "
    Private NameM As String

    ''' <summary>Fills the fields from a row of the price level table (columns it lacks are left as they are).</summary>
    Private Sub DoLoad(ByVal row As DataRow)
        If row Is Nothing Then Return
        ' Each column is read only when present and not DBNull, so a partial row keeps earlier
        ' values; CStr or CInt throws if a present value cannot be converted.
        If row.Table.Columns.Contains("Name") AndAlso Not row.IsNull("Name") Then NameM = CStr(row("Name"))
        If row.Table.Columns.Contains("AlterID") AndAlso Not row.IsNull("AlterID") Then AlterIDm = CInt(row("AlterID"))
    End Sub

    ''' <summary>The record as a PRICELEVEL element.</summary>
    Private Function DoGetXML(ByVal view As PriceLevelView) As String
        ' Example: Name "Retail" and AlterID 3 give a PRICELEVEL element holding NAME Retail and
        ' ALTERID 3. A Nothing name is written as an empty NAME element, so it reads back as an
        ' empty string.
        Return New XElement("PRICELEVEL", New XElement("NAME", If(NameM, "")), New XElement("ALTERID", AlterIDm)).ToString()
    End Function

    ''' <summary>Reads the fields back from DoGetXML's form; False when the text is no PRICELEVEL element.</summary>
    Private Function DoLoadXML(ByVal xml As String, ByVal view As PriceLevelView) As Boolean
        ' Malformed text makes Parse throw rather than return False. A missing NAME gives Nothing,
        ' but a missing or non-numeric ALTERID throws, after NameM has already been overwritten.
        Dim x As XElement = XElement.Parse(xml)
        If x.Name.LocalName <> "PRICELEVEL" Then Return False
        NameM = CStr(x.Element("NAME"))
        AlterIDm = CInt(x.Element("ALTERID"))
        Return True
    End Function
#End Region

End Class
