' Holds the excise duty details of a StockItemAttribute: a child view loads rows from
' StockItemAttributeExciseDetail and wraps each one as a StockItemAttributeExciseDetail entity.
' The view names StockItemAttributeID as the owner column, which ties every excise row to its
' attribute. The base view calls GetEntityFromDataRow for each row, and the entity keeps the view
' it was built with. Callers reach that view through the typed View property, and the base class
' reaches it through GetView.
Imports System
Imports System.Data

Imports Common
Imports UtilityLibrary
#Region "StockItemAttributeExciseDetailView"

''' <summary>
''' This is used to store the view of child StockItemAttributeExciseDetail
''' </summary>
''' 

<Serializable()> Public Class StockItemAttributeExciseDetailView
    Inherits BaseChildView
    Implements IStockItemAttributeExciseDetailView

#Region "StockItemAttributeExciseDetailView member variables"
#End Region

#Region "Constructors"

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

#Region "Public Properties"
    ''' <summary>
    ''' Must name a column present in the rows loaded by GetViewQuery, since it is the link from an
    ''' excise row to its StockItemAttribute.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "StockItemAttributeID"
        End Get
    End Property
#End Region

#Region "Base Class Implementation"
    ''' <summary>
    ''' Per-row factory for the base view. The entity receives this view and returns it from View
    ''' and GetView.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New StockItemAttributeExciseDetail(Me, row)
    End Function
    Public Overrides Sub Delete()

    End Sub
    ''' <summary>
    ''' Selects every column with no WHERE clause, so the query text does not limit rows to a single
    ''' attribute.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return "Select * from StockItemAttributeExciseDetail"
    End Function
#End Region

End Class

#End Region

#Region "StockItemAttribute implementation"

<Serializable()> Public Class StockItemAttributeExciseDetail
    Inherits BaseChildEntity
    Implements IStockItemAttributeExciseDetail


#Region "Constructors"
    ''' <summary>
    ''' Used by the factory above to wrap a loaded row. The other constructor takes the view alone,
    ''' with no DataRow.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemAttributeExciseDetailView, ByVal row As System.Data.DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As StockItemAttributeExciseDetailView)
        MyBase.New(_view)
    End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Shadows the base View with the typed excise view interface. It is backed by the same mView
    ''' that GetView returns.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStockItemAttributeExciseDetailView Implements IStockItemAttributeExciseDetail.View
        Get
            Return Me.mView
        End Get
    End Property

    Public Property TypeOfDutyID() As eExciseTypeOfDuty Implements IStockItemAttributeExciseDetail.TypeOfDutyID
        Get

        End Get
        Set(ByVal Value As eExciseTypeOfDuty)


        End Set
    End Property

    Public Property RateOfDuty() As Decimal Implements IStockItemAttributeExciseDetail.RateOfDuty
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property MethodOfCalculation() As eMethodOfExciseCalculation Implements IStockItemAttributeExciseDetail.MethodOfCalculation
        Get
        End Get
        Set(ByVal Value As eMethodOfExciseCalculation)

        End Set
    End Property

#End Region

#Region "Public Functions"
#Region "Function : Contains"
    Public Function Contains(ByVal ID As Integer) As Boolean Implements IStockItemAttributeExciseDetail.Contains

    End Function
#End Region
#End Region

#Region "BaseEntity Implementations"

    Public Overrides Sub Save(ByVal ID As Integer)

    End Sub
    Public Overrides Function IsValid() As Boolean
    End Function

    Private Function InternalIsValid() As Boolean

    End Function


    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    Protected Overrides Function GetView() As IBaseView
        Return Me.mView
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
