' Represents the attribute details of a StockItemAttribute: a child view loads the detail rows and
' wraps each one in an entity. The view reads StockItemAttributeDetail in full and builds a
' StockItemAttributeDetail for every DataRow. The entity stores its attribute link and category as
' plain column values: AttributeID is turned into an IAttributes object only when the Attribute
' property is read, by looking it up through a new AttributesView. Writing Attribute saves only
' the attribute's primary key back into the row.
Imports System
Imports System.Data

Imports Common
Imports UtilityLibrary
#Region "StockItemAttributeDetailView"
''' <summary>
''' This is used to store the view of child StockItemAttributeDetailView
''' </summary>
''' 
<Serializable()> Public Class StockItemAttributeDetailView
    Inherits BaseChildView
    Implements IStockItemAttributeDetailView

#Region "StockItemAttributeDetailView Member variables"

#End Region

#Region "Constructor"

    Public Sub New(ByVal owner As StockItemAttribute, ByVal bLoadAllData As Boolean)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal owner As StockItemAttribute)
        MyBase.New(owner)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Base Class Implementation"
    ' dummy overrides for GetByPrimaryKey
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
    End Function

    ''' <summary>
    ''' Factory the base view uses for each row of the query below. It passes this view so the
    ''' entity can return it from View and GetView.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New StockItemAttributeDetail(Me, row)
    End Function

    ''' <summary>
    ''' The query has no filter, so every StockItemAttributeDetail row is returned by the query text
    ''' itself.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return "select * from StockItemAttributeDetail"
    End Function

    'Overridden read only property to return the name of ID column of Owner
    'This is used for referencial integrity while deletion.
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return ("StockItemAttributeID")
        End Get
    End Property
#End Region

End Class
#End Region

#Region "StockItemAttributeDetail Entry/Detail"

''' <summary>
''' This is used to store the StockItemAttributeDetail.
''' </summary>
<Serializable()> Public Class StockItemAttributeDetail
    Inherits BaseChildEntity
    Implements IStockItemAttributeDetail

#Region "Constructors"

#Region "StockItemAttributeDetail Constructors"

    Public Sub New(ByVal _view As StockItemAttributeDetailView, ByVal row As System.Data.DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As StockItemAttributeDetailView)
        MyBase.New(_view)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub


#End Region

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Typed access to the owning view. It returns the same mView that GetView returns.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStockItemAttributeDetailView Implements IStockItemAttributeDetail.View
        Get
            Return mView
        End Get
    End Property

#Region "Property : Attribute"
    Public Property Attribute() As IAttributes Implements IStockItemAttributeDetail.Attribute
        Get
            ' Nothing as the default lets the getter tell an unset attribute link apart from an
            ' ID, so a detail without an attribute gives Nothing instead of a failed lookup.
            Dim id As Object = GetColumnValue("AttributeID", Nothing)
            If id Is Nothing Then Return Nothing
            ' Each read creates a new AttributesView and looks the attribute up by key. For
            ' example, AttributeID 7 leads to GetByPrimaryKey(7), and the result is cast to
            ' IAttributes.
            Return CType(New AttributesView().GetByPrimaryKey(CInt(id)), IAttributes)
        End Get
        Set(ByVal value As IAttributes)
            ' CObj makes both branches of If() type Object. If PrimaryKey is a value type and CObj
            ' is left out, If() takes that type, and Nothing turns into its default (0 for
            ' Integer) instead of clearing the column. Only the key is stored, never the attribute
            ' object.
            SetColumnValue("AttributeID", If(value Is Nothing, Nothing, CObj(value.PrimaryKey)))
        End Set
    End Property

    Public Property CategoryID() As Integer Implements IStockItemAttributeDetail.CategoryID
        Get
            ' A row with no CategoryID value reads as 0.
            Return CInt(GetColumnValue("CategoryID", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("CategoryID", value)
        End Set
    End Property
#End Region

#Region "Property : Description"
    Public Property Description() As String
        Get

        End Get

        Set(ByVal value As String)

        End Set
    End Property
#End Region

#Region "Property : Name"
    Public Property Name() As String

        Get
        End Get

        Set(ByVal value As String)

        End Set
    End Property
#End Region

#End Region

#Region "BaseEntity Implementations"

    Protected Overrides Function GetView() As IBaseView
        Return Me.mView
    End Function

    Public Overrides Sub Save(ByVal OwnerID As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function


    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function
#End Region

#Region "XML Helper Functions"
#Region "Exporting to XML"
    Public Overrides Function GetXML() As String
        Dim sbXML As New System.Text.StringBuilder
        Return sbXML.ToString
    End Function
#End Region
#End Region


End Class

#End Region
