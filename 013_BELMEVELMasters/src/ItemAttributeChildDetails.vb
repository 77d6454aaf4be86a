Imports BELMEVEL.Interfaces

#Region " Interface - View - IItemAttributeChildDetailsView   "
#End Region

#Region " Interface - Entity - IItemAttributeChildDetails   "
#End Region

#Region " Class - Entity - ItemAttributeChildDetails "
''' <summary>
''' ItemAttributeChildDetails object for table BELMEVEL_MST_ItemAttributeChildDetails  .
''' 
''' </summary>
Public Class ItemAttributeChildDetails
    Inherits BaseChildEntity
    Implements IItemAttributeChildDetails

#Region " Constructors "
    ''' <summary>
    ''' Constructor for ItemAttributeChildDetails
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    ''' <param name="row">Row from a DB>Table</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal _view As ItemAttributeChildDetailsView, ByVal row As DataRow)
        ' Only Nothing reaches the base, so the _view and row arguments are not passed on by this
        ' call.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeChildDetails
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal _view As ItemAttributeChildDetailsView)
        MyBase.New(Nothing)
    End Sub
#End Region

#Region " Field Member "
    ''' <summary>
    ''' ItemAttributeChildDetails has no Serializable attribute, unlike the other classes owned by
    ''' ItemAttribute here, so it cannot be binary-serialized as part of an object graph.
    ''' </summary>
    Private mAttributeID As Integer
    ''' <summary>
    ''' This field backs the Attribute property. mAttributeID refers to the same attribute, so
    ''' whoever sets one has to set the other to match.
    ''' </summary>
    Private mAttributeCategory As IAttributes
    ''' <summary>
    ''' CategoryID is a plain Integer and is zero until set.
    ''' </summary>
    Private mCategoryID As Integer
#End Region

#Region " Property View "
    ''' <summary>
    ''' Get the view object of ItemAttributeChildDetails</summary>
    ''' <value></value>
    ''' <remarks>This propert is used to get a
    ''' IItemAttributeChildDetailsView object for doing operations on the same.
    ''' </remarks>
    Public ReadOnly Property View() As IItemAttributeChildDetailsView Implements IItemAttributeChildDetails.View
        Get
        End Get
    End Property
#End Region

#Region " Property - AttributeID "
    ''' <summary>
    ''' Property: AttributeID of Type Int32
    ''' </summary>
    Public Property AttributeID() As Integer
        Get
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property
#End Region

#Region " Property - AttributeCategory "

    ''' <summary>
    ''' Property: AttributeCategory of Type AttributeCategory 
    ''' </summary>
    ''' <value></value>
    Public Property Attribute() As IAttributes Implements IItemAttributeChildDetails.Attribute
        Get
        End Get
        Set(ByVal value As IAttributes)
        End Set
    End Property
#End Region

#Region " Property - CategoryID "
    ''' <summary>
    ''' Property: CategoryID of Type Int32
    ''' </summary>
    ''' <value></value>
    Public Property CategoryID() As Integer Implements IItemAttributeChildDetails.CategoryID
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property
#End Region

#Region " Save "
    Public Overrides Sub Save(ByVal ID As Integer)
    End Sub
#End Region

#Region " IsValid Function "

    ''' <summary>
    ''' Function to check whether this entity object is valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        ' Validity rests entirely on InternalIsValid, which takes no parent. By its own contract
        ' it must add no new rules and cause no side effects.
        Return InternalIsValid()
    End Function

    ''' <summary>
    ''' This private function is just a dummy function which
    ''' does nothing in the child. Usually this function should
    ''' not implement any new rules or any function that leads to
    ''' side-effect.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InternalIsValid() As Boolean
    End Function
#End Region

#Region " InternalSave Function "
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
    End Function
#End Region

#Region " GetView Function "
    ''' <summary>
    ''' Function to get the reference of the view object that is 
    ''' attached to this entity object
    ''' </summary>
    ''' <returns>Reference to the attached view object</returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetView() As IBaseView
        ' Base code gets the view through this override, so it sees the same object as the typed
        ' View property.
        Return Me.View
    End Function

#End Region

#Region " Xml Handling Function - GetXML"
    ''' <summary>
    ''' This function is used in Entities - Only Masters and Transactions use this.
    ''' Creates an XMl String for only 1 Instance of the Entity for the current Entity Class
    ''' </summary>
    ''' <returns>String XML</returns>
    ''' <remarks></remarks>
    Public Overrides Function GetXML() As String
    End Function
#End Region

End Class
#End Region

#Region " Class - View - ItemAttributeChildDetailsView  "
''' <summary>
''' This is View for table BELMEVEL_MST_ItemAttributeChildDetails. Use to deal with database.
''' 
''' </summary>
Public Class ItemAttributeChildDetailsView
    Inherits BaseChildView
    Implements IItemAttributeChildDetailsView

#Region " Constructors "
    ''' <summary>
    ''' Constructor for ItemAttributeChildDetailsView  
    ''' </summary>
    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)
        ' Each overload passes the same Nothing arguments to the base, so owner and bLoadAllData
        ' do not change how the base is built.
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeChildDetailsView  
    ''' </summary>
    Public Sub New(ByVal owner As ItemAttribute)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Constructor for ItemAttributeChildDetailsView  
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region

#Region " Field - OwnerEntityFieldName As String"
    ''' <summary>
    ''' Property :- OwnerEntityFieldName
    ''' Gets Name of an Entity in an Owner Entity - Used in Xml Save and Load
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
        End Get
    End Property
#End Region

#Region " GetEntityFromDataRow Function"
    ''' <summary>
    ''' Function to get an Entity object from the given data row
    ''' </summary>
    ''' <param name="row">DataRow from which the Entity object has to
    ''' be created</param>
    ''' <returns>Returns a Entity object built from the given data row</returns>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
    End Function
#End Region
End Class
#End Region
