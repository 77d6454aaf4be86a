Imports BELMEVEL.Interfaces

#Region " Interface - View - IItemAttributeComponentListView   "
#End Region

#Region " Interface - Entity - IItemAttributeComponentList   "
#End Region


#Region " Class - Entity - ItemAttributeComponentList "
''' <summary>
''' ItemAttributeComponentList object for table BELMEVEL_MST_ItemAttributeComponentList  .
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeComponentList
    Inherits BaseChildEntity
    Implements IItemAttributeComponentList

#Region "Constructors : Same as Owner"
	''' <summary>
    ''' Constructor for ItemAttributeComponentList
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    ''' <param name="row">Row from a DB>Table</param>
    Public Sub New(ByVal _view As ItemAttributeComponentListView, ByVal row As DataRow)
        ' Only Nothing reaches the base here, so the view and row are not passed through.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeComponentList
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    Public Sub New(ByVal _view As ItemAttributeComponentListView)
		MyBase.New(Nothing)
    End Sub
#End Region

#Region "Property View"
    ''' <summary>
    ''' Get the view object of ItemAttributeComponentList</summary>
    ''' <value></value>
    ''' <remarks>This propert is used to get a
    ''' IItemAttributeComponentListView object for doing operations on the same.
    ''' </remarks>
    Public ReadOnly Property View() As IItemAttributeComponentListView Implements IItemAttributeComponentList.View
        Get


        End Get
    End Property
#End Region

#Region "Field - ActualQty"
    ''' <summary>
    ''' ActualQty is a binary Double, so fractional quantities are not exact. For example, 0.1 plus
    ''' 0.2 is not equal to 0.3, so comparisons need a tolerance.
    ''' </summary>
    Private mActualQty As Double
#End Region

#Region "Field - Unit"
    ''' <summary>
    ''' Unit is free text. Nothing and an empty string are distinct values, and code reading the
    ''' field has to handle both.
    ''' </summary>
    Private mUnit As String
#End Region

#Region "Field - Godowns"
    ''' <summary>
    ''' This holds a single IGodown reference and is Nothing until set. Because the class is
    ''' Serializable, the object is serialized with the entity.
    ''' </summary>
    Private mGodowns As IGodown

#End Region

#Region "Field - Items"
    ''' <summary>
    ''' This holds a single IStockItem reference. Like mGodowns, it must be serializable for the
    ''' entity to serialize.
    ''' </summary>
    Private mItems As IStockItem

#End Region


#Region "Property - ActualQty"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeComponentList to database.
    ''' </summary>
    ''' <value></value>
    Public Property ActualQty() As Double Implements IItemAttributeComponentList.ActualQty
        Get


        End Get
        Set(ByVal Value As Double)

        End Set
    End Property
#End Region

#Region "Property - Unit"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeComponentList to database.
    ''' </summary>
    ''' <value></value>
    Public Property Unit() As String
        Get


        End Get
        Set(ByVal Value As String)

        End Set
    End Property
#End Region

#Region "Property - Godowns"
    ''' <summary>
    ''' Property: Godowns of Type IGodown 
    ''' Get/Set the value of ItemAttributeComponentList to database. 
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Godowns() As IGodown Implements IItemAttributeComponentList.Godowns
        Get


        End Get
        Set(ByVal Value As IGodown)

        End Set
    End Property

#End Region

#Region "Property - Items"
    ''' <summary>
    ''' Property: Items of Type IStockItem 
    ''' Get/Set the value of ItemAttributeComponentList to database. 
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Items() As IStockItem Implements IItemAttributeComponentList.Items
        Get


        End Get
        Set(ByVal Value As IStockItem)

        End Set
    End Property

#End Region

#Region "Save"
    Public Overrides Sub Save(ByVal parentId As Integer)


    End Sub
#End Region

#Region "IsValid Function"

    ''' <summary>
    ''' Function to check whether this entity object is valid
    ''' </summary>
    ''' <returns>Return true or false depending on whether this entity object is in a valid state</returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        ' Nothing is passed as the parent; with the current InternalIsValid the result is always
        ' True.
        Return InternalIsValid(Nothing)
    End Function
#End Region

#Region "GetView Function"

    ''' <summary>
    ''' Function to get the reference of the view object that is 
    ''' attached to this entity object
    ''' </summary>
    ''' <returns>Reference to the attached view object</returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetView() As IBaseView
        ' Base code sees the typed View property through this override.
        Return Me.View
    End Function
#End Region


#Region "Private Members"

#Region "InternalIsValid Function"
	''' <summary>
	''' This always returns True and never reads ParentStockItem, so a component line never fails
	''' validation.
	''' </summary>
	Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean
		' Check Validity of the ItemAttributeComponentList 
		Return True
		' Check End
	End Function
#End Region

#Region "InternalSave Function"
	Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

	End Function
#End Region

#End Region

#Region "Xml Handling"
#Region "GetXML"
    ''' <summary>
    ''' This function is used in Entities - Only Masters and Transactions use this.
    ''' Creates an XMl String for only 1 Instance of the Entity for the current Entity Class
    ''' </summary>
    ''' <returns>String XML</returns>
    ''' <remarks></remarks>
    Public Overrides Function GetXML() As String

    End Function
#End Region
#End Region

#Region "Dispose"
    ''' <summary>
    ''' Implementation of the Dispose function
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal runs after this class's own cleanup.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
#End Region

#Region " Class - View - ItemAttributeComponentListView  "
''' <summary>
''' This is View for table . Use to deal with database.
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeComponentListView 
    Inherits BaseChildView
    Implements IItemAttributeComponentListView 

#Region "Constructors : Same as Owner"
    ''' <summary>
    ''' Constructor for ItemAttributeComponentListView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)
		' All three overloads build the base identically, so owner and bLoadAllData have no effect
		' on it.
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeComponentListView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute)
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub


    ''' <summary>
    ''' Constructor for ItemAttributeComponentListView  
    ''' </summary>
    Public Sub New()
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub
#End Region

#Region "field - OwnerEntityFieldName As String"
    ''' <summary>
    ''' Property :- OwnerEntityFieldName
    ''' 
    ''' Gets Name of an Entity in an Owner Entity - Used in Xml Save and Load
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            
        End Get
    End Property
#End Region

#Region "GetEntityFromDataRow"
    ''' <summary>
    ''' Function to get an Entity object from the given data row
    ''' </summary>
    ''' <param name="row">DataRow from which the Entity object has to
    ''' be created</param>
    ''' <returns>Returns a Entity object built from the given data row</returns>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Method to delete an ItemAttributeComponentList
    ''' The delete method is used to delete the entry of mockup object for the table.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#End Region

End Class
#End Region
