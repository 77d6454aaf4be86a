' Defines a serializable stock item attribute master entity that meets IStockItemAttribute on top
' of BaseMasterEntity but keeps almost no data of its own. Every explicit property getter returns
' its type's default (0, False, the zero enum member or Nothing), and every explicit setter
' discards the value. The three constructors ignore their arguments and pass Nothing to the base,
' so the view field stays Nothing and GetView hands that Nothing to the base class. Save and
' SaveAs delegate to BaseMasterEntity, IsValid reports True, and the XML, delete and row-factory
' members report failure or return Nothing.
Imports BELMEVEL.Interfaces
Imports BELMEVEL.ensconstant
Imports BELMEVEL.Common
Imports BELMEVEL.Common.FormatUtils
Imports UtilityLibrary.CustomAttribute
Imports BELMEVEL.Interfaces.Masters

''' <summary>
''' Serializable lets runtime serializers copy this class's fields, which are _view and the hidden
''' backing fields of the auto-implemented properties.
''' </summary>
<System.Serializable()> _
Public Class StockItemAttribute
    Inherits BaseMasterEntity
    Implements IStockItemAttribute

#Region " Private Variables "

    ''' <summary>
    ''' GetView returns this field, and no code in the class assigns it, so it stays Nothing.
    ''' </summary>
    Private _view As StockItemAttributeView

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Inside this body the name _view means the parameter, not the field, which is reachable only
    ''' as Me._view; both arguments are ignored.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemAttributeView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' The view argument is ignored here too, and the base receives Nothing.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemAttributeView)
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Produces the same state as the other two constructors, since none of them keeps its
    ''' arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub
#End Region

#Region "IBaseMasterEntity Interface Implementation"

    ''' <summary>
    ''' View does not read _view and returns Nothing whatever the field holds; GetView is the member
    ''' that reads the field.
    ''' </summary>
    Public ReadOnly Property View() As Interfaces.IStockItemAttributeView Implements Interfaces.IStockItemAttribute.View
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns a null String rather than String.Empty, so String.IsNullOrEmpty sees it as empty but
    ''' calling a method on it throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property RemoteID() As String Implements Interfaces.IStockItemAttribute.RemoteID
        Get
            Return Nothing
        End Get
    End Property

#End Region

#Region "IBase Interface Implementation"

    ''' <summary>
    ''' A Get block with no Return yields 0, and Set drops the value, so writing 5 and reading back
    ''' gives 0.
    ''' </summary>
    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

#End Region

#Region " IStockItemAttribute Interface Implementation "

    ''' <summary>
    ''' As with every block-bodied property in this region, setting AdditionalUnits = 3 and then
    ''' reading it gives 0.
    ''' </summary>
    Public Property AdditionalUnits() As Integer Implements IStockItemAttribute.AdditionalUnits
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property BasicQty() As Decimal Implements IStockItemAttribute.BasicQty
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property BaseUnits() As Integer Implements IStockItemAttribute.BaseUnits
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property CategoryID() As Integer Implements IStockItemAttribute.CategoryID
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property Conversion() As Decimal Implements IStockItemAttribute.Conversion
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    ''' <summary>
    ''' Enum-typed getters yield the enum value 0, which is the member defined as zero if there is
    ''' one.
    ''' </summary>
    Public Property CostingMethod() As eStockItemCostingMethod Implements IStockItemAttribute.CostingMethod
        Get

        End Get
        Set(ByVal Value As eStockItemCostingMethod)

        End Set
    End Property

    ''' <summary>
    ''' Reads as 0D, so dividing a Decimal by it raises DivideByZeroException.
    ''' </summary>
    Public Property Denominator() As Decimal Implements IStockItemAttribute.Denominator
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    ''' <summary>
    ''' String properties here read as Nothing, not String.Empty, so Len gives 0 but .Length throws.
    ''' </summary>
    Public Property Description() As String Implements IStockItemAttribute.Description
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property ExpiryDates() As Boolean Implements IStockItemAttribute.ExpiryDates
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property IgnoreNegativeStock() As Boolean Implements IStockItemAttribute.IgnoreNegativeStock
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property IgnorePhysicalDifference() As Boolean Implements IStockItemAttribute.IgnorePhysicalDifference
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property IsDefaultLedgers() As Boolean Implements IStockItemAttribute.IsDefaultLedgers
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ItemAttributeName() As String Implements IStockItemAttribute.ItemAttributeName
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property MaintainBatches() As Boolean Implements IStockItemAttribute.MaintainBatches
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ParentGroupID() As Integer Implements IStockItemAttribute.ParentGroupID
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    ''' <summary>
    ''' The rate and tax Decimal properties read as 0D, so any amount multiplied by them comes out
    ''' as 0.
    ''' </summary>
    Public Property RateOfExcise() As Decimal Implements IStockItemAttribute.RateOfExcise
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property Remarks() As String Implements IStockItemAttribute.Remarks
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property TariffType() As String Implements IStockItemAttribute.TariffType
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property

    Public Property TrackDateOfMfg() As Boolean Implements IStockItemAttribute.TrackDateOfMfg
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property TreatPurchasesAsConsumed() As Boolean Implements IStockItemAttribute.TreatPurchasesAsConsumed
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property TreatRejectsAsScrap() As Boolean Implements IStockItemAttribute.TreatRejectsAsScrap
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property TreatSalesAsManufactured() As Boolean Implements IStockItemAttribute.TreatSalesAsManufactured
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property UseExpiredBatches() As Boolean Implements IStockItemAttribute.UseExpiredBatches
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Property ValuationMethod() As eStockItemValuationMethod Implements IStockItemAttribute.ValuationMethod
        Get

        End Get
        Set(ByVal Value As eStockItemValuationMethod)

        End Set
    End Property

    Public Property VAT() As Decimal Implements IStockItemAttribute.VAT
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    Public Property IsMRPInclOfTax() As Boolean Implements IStockItemAttribute.IsMRPInclOfTax
        Get

        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Property RateOfMRP() As Decimal Implements IStockItemAttribute.RateOfMRP
        Get

        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property

    ''' <summary>
    ''' The object-typed properties return Nothing, and their setters accept any value, Nothing
    ''' included, without keeping it.
    ''' </summary>
    Public Property StockGroup() As Interfaces.IStockGroup Implements Interfaces.IStockItemAttribute.StockGroup
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Interfaces.IStockGroup)

        End Set
    End Property

    Public Property StockCategory() As Interfaces.IStockCategory Implements Interfaces.IStockItemAttribute.StockCategory
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Interfaces.IStockCategory)

        End Set
    End Property

    Public Property BaseUnitOfMeasure() As Interfaces.IUnitOfMeasure Implements Interfaces.IStockItemAttribute.BaseUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Interfaces.IUnitOfMeasure)

        End Set
    End Property

    Public Property AdditionalUnitOfMeasure() As Interfaces.IUnitOfMeasure Implements Interfaces.IStockItemAttribute.AdditionalUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Interfaces.IUnitOfMeasure)

        End Set
    End Property

    Public Property Warranty() As Interfaces.IWarranty Implements Interfaces.IStockItemAttribute.Warranty
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Interfaces.IWarranty)

        End Set
    End Property

    ''' <summary>
    ''' Return Nothing in a Boolean getter converts to False, the same result as an empty Get.
    ''' </summary>
    Public Property HasWarrantyPeriod() As Boolean Implements IStockItemAttribute.HasWarrantyPeriod
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Property AllowCommission() As Boolean Implements Interfaces.IStockItemAttribute.AllowCommission
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented properties keep what is stored in hidden backing fields, starting at False
    ''' and the zero eRefreshID value; these two are not tied to the interface.
    ''' </summary>
    Public Property IsValidAllocation() As Boolean
    Public Property RefreshID() As eRefreshID

    ''' <summary>
    ''' These auto-implemented interface members are the only interface properties here that return
    ''' the value last set, starting at False and Nothing.
    ''' </summary>
    Public Property TrackSerialNumbers() As Boolean Implements IStockItemAttribute.TrackSerialNumbers
    Public Property HSNCode() As String Implements IStockItemAttribute.HSNCode
#End Region

#Region "Methods"

    ''' <summary>
    ''' The override has an empty body, so whenever the base calls this hook, no property changes.
    ''' </summary>
    Protected Overrides Sub SetDefault()

    End Sub

    ''' <summary>
    ''' Reaches End Function without a Return, so it yields False.
    ''' </summary>
    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    ''' <summary>
    ''' Returns False for every UnitOfMeasure, including Nothing.
    ''' </summary>
    Public Function Contains(ByVal UnitID As UnitOfMeasure) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Reports True whatever the properties hold and does not call InternalIsValid.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Empty override that does not call MyBase.Delete, so the base delete logic is not run through
    ''' this method.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
    ''' <summary>
    ''' Save runs the base save. SaveAs forwards newName unchanged.
    ''' </summary>
    Public Overrides Sub Save()
        MyBase.Save()
    End Sub
    Public Sub SaveAs(ByVal newName As String) Implements IStockItemAttribute.SaveAs
        MyBase.SaveAs(newName)
    End Sub

    ''' <summary>
    ''' Hands the base class _view, which is Nothing for every instance made by this class's
    ''' constructors.
    ''' </summary>
    Protected Overrides Function GetView() As Interfaces.IBaseView
        Return _view
    End Function

    ''' <summary>
    ''' Returns String.Empty, and LoadXML returns False for any input, so nothing written by GetXML
    ''' can be reloaded through LoadXML.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Return String.Empty
    End Function
    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Returns without checking anything or throwing, as does HasPermissionToDelete.
    ''' </summary>
    Private Sub HasPermissionToSave()

    End Sub

    Private Sub HasPermissionToDelete()

    End Sub

#Region "Attribute Details"

    ''' <summary>
    ''' Returns Nothing, so a caller must test the result before filling in or adding a detail row.
    ''' </summary>
    Public Function CreateAttributesDetailsRow() As IStockItemAttributeDetail Implements IStockItemAttribute.CreateAttributesDetailsRow
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing rather than an empty view, so iterating it directly throws
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property AttributeDetails() As IStockItemAttributeDetailView Implements IStockItemAttribute.AttributeDetails
        Get
            Return Nothing
        End Get
    End Property

#End Region

#Region "Is Excise"
    ''' <summary>
    ''' Follows the same pattern: reading gives False whatever was assigned.
    ''' </summary>
    Public Property IsExcise() As Boolean Implements Interfaces.IStockItemAttribute.IsExcise
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
#End Region

#Region "Default Ledgers List"
    ''' <summary>
    ''' Returns Nothing for a new default ledger row, and DefaultLedgerList below also returns
    ''' Nothing.
    ''' </summary>
    Public Function CreateDefaultLedgerListRow() As IStockItemAttributeDefaultLedger Implements IStockItemAttribute.CreateDefaultLedgerListRow
        Return Nothing
    End Function
    Public ReadOnly Property DefaultLedgerList() As IStockItemAttributeDefaultLedgerView Implements IStockItemAttribute.DefaultLedgerList
        Get
            Return Nothing
        End Get
    End Property
#End Region

#Region "Excise Details"
    ''' <summary>
    ''' Returns Nothing for a new excise row, and ExciseDetails below also returns Nothing.
    ''' </summary>
    Public Function CreateExciseDetailsRow() As IStockItemAttributeExciseDetail Implements IStockItemAttribute.CreateExciseDetailsRow
        Return Nothing
    End Function
    Public ReadOnly Property ExciseDetails() As IStockItemAttributeExciseDetailView Implements IStockItemAttribute.ExciseDetails
        Get
            Return Nothing
        End Get
    End Property

#End Region

#Region "Other Methods"

    ''' <summary>
    ''' Empty body, so it neither checks nor changes AttributeDetails.
    ''' </summary>
    Private Sub ValidateAttributeDetails()

    End Sub

#End Region

#Region "Delete StockItemAttribute"
    ''' <summary>
    ''' Returns False for any GUID and either value of SkipUsedItems, and does not call
    ''' InternalDelete.
    ''' </summary>
    Public Function DeleteItems(ByVal MasterItemGUID As String, ByVal SkipUsedItems As Boolean) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Both InternalDelete overloads, by Integer key or by String GUID, reach End Function and
    ''' yield False.
    ''' </summary>
    Private Function InternalDelete(ByVal Primarykey As Integer) As Boolean

    End Function
    Private Function InternalDelete(ByVal MasterItemGUID As String) As Boolean

    End Function
#End Region

#Region "Update Records"
    ''' <summary>
    ''' Both InternalUpdate overloads likewise yield False for any key or GUID.
    ''' </summary>
    Private Function InternalUpdate(ByVal Primarykey As Integer) As Boolean

    End Function
    Private Function InternalUpdate(ByVal MasterItemGUID As String) As Boolean

    End Function
#End Region

#End Region


End Class
