Imports BELMEVEL.Interfaces

#Region " Interface - View - IItemAttributeAdditionalCostOfManufactureView   "
#End Region

#Region " Interface - Entity - IItemAttributeAdditionalCostOfManufacture   "
#End Region


#Region " Class - Entity - ItemAttributeAdditionalCostOfManufacture "
''' <summary>
''' ItemAttributeAdditionalCostOfManufacture object for table BELMEVEL_MST_ItemAttributeAdditionalCostOfManufacture  .
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeAdditionalCostOfManufacture
    Inherits BaseChildEntity
    Implements IItemAttributeAdditionalCostOfManufacture

#Region "Constructors : Same as Owner"
	''' <summary>
    ''' Constructor for ItemAttributeAdditionalCostOfManufacture
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    ''' <param name="row">Row from a DB>Table</param>
    Public Sub New(ByVal _view As ItemAttributeAdditionalCostOfManufactureView, ByVal row As DataRow)
        ' The base receives Nothing, so neither _view nor row reaches it through this call.
        ' Attachment to a view and loading from the row depend on other code.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeAdditionalCostOfManufacture
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    Public Sub New(ByVal _view As ItemAttributeAdditionalCostOfManufactureView)
		MyBase.New(Nothing)
    End Sub
#End Region

#Region "Property View"
    ''' <summary>
    ''' Get the view object of ItemAttributeAdditionalCostOfManufacture</summary>
    ''' <value></value>
    ''' <remarks>This propert is used to get a
    ''' IItemAttributeAdditionalCostOfManufactureView object for doing operations on the same.
    ''' </remarks>
    Public ReadOnly Property View() As IItemAttributeAdditionalCostOfManufactureView Implements IItemAttributeAdditionalCostOfManufacture.View
        Get


        End Get
    End Property
#End Region

#Region "Field - Rate"
    ''' <summary>
    ''' Rate is a Decimal so money arithmetic stays exact in base ten: 0.1 plus 0.2 gives exactly
    ''' 0.3 here, where a Double would not.
    ''' </summary>
    Private mRate As Decimal
#End Region

#Region "Field - Amount"
    ''' <summary>
    ''' Amount is kept as a Decimal like Rate, so products and sums of the two need no conversion
    ''' and lose no digits.
    ''' </summary>
    Private mAmount As Decimal
#End Region

#Region "Field - AmountPerUnit"
    ''' <summary>
    ''' This is also a Decimal, so comparing it with Amount or Rate stays exact and needs no
    ''' floating-point tolerance.
    ''' </summary>
    Private mAmountPerUnit As Decimal
#End Region

#Region "Field - Ledger"
    ''' <summary>
    ''' Because the class is Serializable, the object held here is serialized with the entity and
    ''' must be serializable itself. It is Nothing until assigned.
    ''' </summary>
    Private mLedger As ILedger
#End Region


#Region "Property - Rate"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeAdditionalCostOfManufacture to database.
    ''' </summary>
    ''' <value></value>
    Public Property Rate() As Decimal Implements IItemAttributeAdditionalCostOfManufacture.Rate
        Get


        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
#End Region

#Region "Property - Amount"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeAdditionalCostOfManufacture to database.
    ''' </summary>
    ''' <value></value>
    Public Property Amount() As Decimal Implements IItemAttributeAdditionalCostOfManufacture.Amount
        Get


        End Get
        Set(ByVal Value As Decimal)


        End Set
    End Property
#End Region

#Region "Property - AmountPerUnit"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeAdditionalCostOfManufacture to database.
    ''' </summary>
    ''' <value></value>
    Public Property AmountPerUnit() As Decimal Implements IItemAttributeAdditionalCostOfManufacture.AmountPerUnit
        Get


        End Get
        Set(ByVal Value As Decimal)


        End Set
    End Property
#End Region

#Region "Property - Ledger"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeAdditionalCostOfManufacture to database.
    ''' </summary>
    ''' <value></value>
    Public Property Ledger() As ILedger Implements IItemAttributeAdditionalCostOfManufacture.Ledger
        Get


        End Get
        Set(ByVal Value As ILedger)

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
        ' Nothing is passed as the parent, so any rule in InternalIsValid that needs the owning
        ' entity cannot rely on it when called this way.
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
        ' Base code reaches the view through this override, so it sees the same object that the
        ' typed View property returns.
        Return Me.View
    End Function
#End Region


#Region "Private Members"

#Region "InternalIsValid Function"
	Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean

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
        ' Base disposal must run last, after anything this class itself holds has been released.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
#End Region

#Region " Class - View - ItemAttributeAdditionalCostOfManufactureView  "
''' <summary>
''' This is View for table . Use to deal with database.
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeAdditionalCostOfManufactureView 
    Inherits BaseChildView
    Implements IItemAttributeAdditionalCostOfManufactureView 

#Region "Constructors : Same as Owner"
    ''' <summary>
    ''' Constructor for ItemAttributeAdditionalCostOfManufactureView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)
		' All three view constructors hand the base the same three Nothing arguments, so owner and
		' bLoadAllData make no difference to how the base is set up.
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeAdditionalCostOfManufactureView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute)
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub


    ''' <summary>
    ''' Constructor for ItemAttributeAdditionalCostOfManufactureView  
    ''' </summary>
    Public Sub New()
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub
#End Region

#Region "field - OwnerEntityFieldName As String"
    ''' <summary>
    ''' Property :- OwnerEntityFieldName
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
    ''' Method to delete an ItemAttributeAdditionalCostOfManufacture
    ''' The delete method is used to delete the entry of mockup object for the table.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#End Region

#Region "View Query String"

	''' <summary>
	''' Function to get the query string for View .
	''' </summary>
	''' <returns>Query string for View </returns>
	''' <remarks></remarks>
	''' 
    Protected Overrides Function GetViewQuery() As String	
		
	End Function
#End Region

End Class
#End Region
