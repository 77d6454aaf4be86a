Imports BELMEVEL.Interfaces

#Region " Interface - View - IItemAttributeDefaultLedgerView   "
#End Region

#Region " Interface - Entity - IItemAttributeDefaultLedger   "
#End Region


#Region " Class - Entity - ItemAttributeDefaultLedger "
''' <summary>
''' ItemAttributeDefaultLedger object for table BELMEVEL_MST_ItemAttributeDefaultLedgers  .
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeDefaultLedger
    Inherits BaseChildEntity
    Implements IItemAttributeDefaultLedger

#Region "Constructors : Same as Owner"
    ''' <summary>
    ''' Constructor for ItemAttributeDefaultLedger
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    ''' <param name="row">Row from a DB>Table</param>
    Public Sub New(ByVal _view As ItemAttributeDefaultLedgerView, ByVal row As DataRow)
        ' The base receives Nothing, so _view and row are not passed to it by this call.
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeDefaultLedger
    ''' 
    ''' </summary>
    ''' <param name="_view">View object into which the enity will be attached to</param>
    Public Sub New(ByVal _view As ItemAttributeDefaultLedgerView)
        MyBase.New(Nothing)
    End Sub
#End Region

#Region "Property View"
    ''' <summary>
    ''' Get the view object of ItemAttributeDefaultLedger</summary>
    ''' <value></value>
    ''' <remarks>This propert is used to get a
    ''' IItemAttributeDefaultLedgerView object for doing operations on the same.
    ''' </remarks>
    Public ReadOnly Property View() As IItemAttributeDefaultLedgerView Implements IItemAttributeDefaultLedger.View
        Get


        End Get
    End Property
#End Region

#Region "Field - Sales"
    Private mSales As Boolean
#End Region

#Region "Field - LedgerFromItem"
    Private mLedgerFromItem As Boolean
#End Region

#Region "Field - Percentage"
    ''' <summary>
    ''' Percentage is a Double while RoundingLimit is a Decimal. In Visual Basic an expression
    ''' mixing them is evaluated as Double, so Decimal precision is lost unless Percentage is
    ''' converted first.
    ''' </summary>
    Private mPercentage As Double
#End Region

#Region "Field - RemoveZeroEntries"
    Private mRemoveZeroEntries As Boolean
#End Region

#Region "Field - RoundingLimit"
    ''' <summary>
    ''' A Decimal keeps the limit exact: 0.05 is stored exactly, which a Double cannot do.
    ''' </summary>
    Private mRoundingLimit As Decimal
#End Region

#Region "Field - RoundingMethods"
    ''' <summary>
    ''' Until assigned, the enum field holds whichever member has the value zero, or plain zero if
    ''' no member does.
    ''' </summary>
    Private mRoundingMethods As eRoundingMethods
#End Region

#Region "Field - TaxClassification"
    ''' <summary>
    ''' Has the same zero default as mRoundingMethods until a value is set.
    ''' </summary>
    Private mTaxClassification As eTaxClassification
#End Region

#Region "Field - Ledger"
    ''' <summary>
    ''' Because the class is Serializable, the object held here is serialized with the entity and
    ''' must be serializable itself. It is Nothing until set.
    ''' </summary>
    Private mLedger As ILedger

#End Region


#Region "Property - Sales"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property Sales() As Boolean Implements IItemAttributeDefaultLedger.Sales
        Get


        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
#End Region

#Region "Property - LedgerFromItem"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property LedgerFromItem() As Boolean Implements IItemAttributeDefaultLedger.LedgerFromItem
        Get


        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
#End Region

#Region "Property - Percentage"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property Percentage() As Double Implements IItemAttributeDefaultLedger.Percentage
        Get


        End Get
        Set(ByVal Value As Double)

        End Set
    End Property
#End Region

#Region "Property - RemoveZeroEntries"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property RemoveZeroEntries() As Boolean Implements IItemAttributeDefaultLedger.RemoveZeroEntries
        Get


        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
#End Region

#Region "Property - RoundingLimit"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property RoundingLimit() As Decimal Implements IItemAttributeDefaultLedger.RoundingLimit
        Get


        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
#End Region

#Region "Property - RoundingMethods"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property RoundingMethods() As eRoundingMethods Implements IItemAttributeDefaultLedger.RoundingMethods
        Get


        End Get
        Set(ByVal Value As eRoundingMethods)

        End Set
    End Property
#End Region

#Region "Property - TaxClassification"
    ''' <summary>
    ''' Property: 
    '''				Get the value for .
    '''				Get/Set the value of ItemAttributeDefaultLedger to database.
    ''' </summary>
    ''' <value></value>
    Public Property TaxClassification() As eTaxClassification Implements IItemAttributeDefaultLedger.TaxClassification
        Get


        End Get
        Set(ByVal Value As eTaxClassification)

        End Set
    End Property
#End Region

#Region "Property - Ledger"
    ''' <summary>
    ''' Property: Ledger of Type ILedger 
    ''' Get/Set the value of ItemAttributeDefaultLedger to database. 
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Ledger() As ILedger Implements IItemAttributeDefaultLedger.Ledger
        Get


        End Get
        Set(ByVal Value As ILedger)

        End Set
    End Property

#End Region

    ''' <summary>
    ''' This is private, so the ledger id is reachable only inside this class; outside code sees the
    ''' ledger only through the Ledger property.
    ''' </summary>
    Private Property LedgerID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

#Region "Save"
    Public Overrides Sub Save(ByVal Id As Integer)
    End Sub
#End Region

#Region "IsValid Function"

    ''' <summary>
    ''' Function to check whether this entity object is valid
    ''' </summary>
    ''' <returns>Return true or false depending on whether this entity object is in a valid state</returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        ' The result comes from InternalIsValid, which decides it on its own.
        Return InternalIsValid()
    End Function
#End Region

#Region "InternalIsValid Function"
    ''' <summary>
    ''' ValidVATorTaxClass is called with bSales left at its default of True, and its result is
    ''' discarded, so this check can never make the record invalid.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        ' business logic to ensure validity of record
        ValidVATorTaxClass()
        ' Every path returns True, so IsValid on a default ledger line always succeeds.
        Return True
    End Function
#End Region

#Region "InternalSave Function"
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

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
        Return Me.View
    End Function
#End Region


#Region "Private Members"

#Region "Check if a ledger exists in Default Sales Ledger"
    ''' <summary>
    ''' Compare the Default between the Item - Godowns and that provided by the MDI Forms
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function ExistInDefaultSalesLedger() As Boolean

        ' Returns False on every call, so no ledger is ever reported as present in the default
        ' sales ledger.
        Return False
    End Function
#End Region

#Region "Check if a ledger exists in Default Purchase Ledger"
    ''' <summary>
    ''' Compare the Default between the Item - Godowns and that provided by the MDI Forms
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function ExistInDefaultPurchaseLedger() As Boolean

        ' Like the sales check, this always returns False for the purchase side.
        Return False
    End Function
#End Region

#Region "Validate if either Sales or Purchase Default Ledger is "
    ''' <summary>
    ''' Compare the Default between the Item - Godowns and that provided by the MDI Forms
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Private Function ValidVATorTaxClass(Optional ByVal bSales As Boolean = True) As Boolean

        ' Returns False on every call, whatever bSales is. A caller that starts using the result
        ' would treat every record as failing.
        Return False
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
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
#End Region

#Region " Class - View - ItemAttributeDefaultLedgerView  "
''' <summary>
''' This is View for table . Use to deal with database.
''' 
''' </summary>
<Serializable()> Public Class ItemAttributeDefaultLedgerView
    Inherits BaseChildView
    Implements IItemAttributeDefaultLedgerView 

#Region "Constructors : Same as Owner"
    ''' <summary>
    ''' Constructor for ItemAttributeDefaultLedgerView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)
		' All three overloads build the base the same way, so owner and bLoadAllData do not affect
		' it.
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub

    ''' <summary>
    ''' Constructor for ItemAttributeDefaultLedgerView  
    ''' </summary>
   Public Sub New(ByVal owner As ItemAttribute)
		MyBase.New(Nothing, Nothing, Nothing)
	End Sub


    ''' <summary>
    ''' Constructor for ItemAttributeDefaultLedgerView  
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
    ''' Method to delete an ItemAttributeDefaultLedger
    ''' The delete method is used to delete the entry of mockup object for the table.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#End Region

End Class
#End Region
