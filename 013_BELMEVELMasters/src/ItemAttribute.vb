' Represents one item attribute record as a master entity on top of BaseMasterEntity, adding a
' typed view reference and record-specific rules. A record is built on an ItemAttributeView,
' optionally from a DataRow whose ItemAttributeID value triggers a single-row load. The typed view
' lives in a shadowed field next to the base class's own copy, and both are set from the same
' constructor argument. Text values are read and written by column name through the base class's
' GetColumnValue and SetColumnValue. SetDefault layers a setup-table lookup on the base defaults,
' IsValid requires a non-blank name, and Save hands the whole entity to the typed view, so a
' view-taking constructor must have run before saving.
#Region "Imports"
Imports BELMEVEL.MasterFactory
Imports International.Localisation
Imports System.ComponentModel
Imports BELMEVEL.Utility

#End Region


<Serializable()> _
Partial Public Class ItemAttribute
    Inherits BaseMasterEntity
    Implements IItemAttribute

#Region "Member variables"

    ''' <summary>
    ''' Shadows hides the base member of the same name, and code in BaseMasterEntity keeps using
    ''' its own copy. This field holds the typed ItemAttributeView, so each constructor must set
    ''' it to the same view it passes to MyBase.New.
    ''' </summary>
    Private Shadows _view As ItemAttributeView
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Builds the record from an existing row and loads it by the key in that row.
    ''' </summary>
    Sub New(ByVal _view As ItemAttributeView, ByVal row As DataRow)
        MyBase.New(_view, row)
        ' This is set after MyBase.New and before Load, so the typed view is in place by the
        ' time Load runs.
        Me._view = _view

        ' The DataRow indexer throws ArgumentException if the row has no ItemAttributeID
        ' column. The value reaches Load as Object, with no conversion here.
        If Not IsDBNull(row("ItemAttributeID")) Then LoadSingleRowFromDatabase(row("ItemAttributeID"))
    End Sub

    ''' <summary>
    ''' Builds a record on the given view without loading anything. The base constructor handles
    ''' any defaults.
    ''' </summary>
    Sub New(ByVal _view As ItemAttributeView)
        MyBase.New(_view)
        ' Assigned after MyBase.New returns, so while the base constructor runs, this class's
        ' _view is still Nothing; anything reached from there that calls Save would fail on it.
        Me._view = _view

    End Sub

    ''' <summary>
    ''' The base receives Nothing as its view and the shadowed field is never set. On this path
    ''' both view references stay Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)

    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property View() As IItemAttributeView Implements IItemAttribute.View
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IItemAttribute.RemoteID
        Get
            Return Nothing
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property AdditionalUnits() As Integer Implements IItemAttribute.AdditionalUnits
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property BasicQty() As Decimal Implements IItemAttribute.BasicQty
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property BaseUnits() As Integer Implements IItemAttribute.BaseUnits
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property CategoryID() As Integer Implements IItemAttribute.CategoryID
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property Conversion() As Decimal Implements IItemAttribute.Conversion
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CostingMethod() As eStockItemCostingMethod Implements IItemAttribute.CostingMethod
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eStockItemCostingMethod)
        End Set
    End Property

    Public Property Denominator() As Decimal Implements IItemAttribute.Denominator
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Description() As String Implements IItemAttribute.Description
        Get
            ' CStr converts the Object that GetColumnValue returns into a String, so a non-string
            ' value such as the number 12 comes back as the text "12".
            Return CStr(GetColumnValue("Description", ""))
        End Get
        Set(ByVal Value As String)
            ' The value goes to SetColumnValue exactly as given, with no trimming, length or
            ' Nothing check; unlike the name, the description plays no part in IsValid.
            SetColumnValue("Description", Value)
        End Set
    End Property

    Public Property ExpiryDates() As Boolean Implements IItemAttribute.ExpiryDates
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IgnoreNegativeStock() As Boolean Implements IItemAttribute.IgnoreNegativeStock
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IgnorePhysicalDifference() As Boolean Implements IItemAttribute.IgnorePhysicalDifference
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property IsDefaultLedgers() As Boolean Implements IItemAttribute.IsDefaultLedgers
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ItemAttributeName() As String Implements IItemAttribute.ItemAttributeName
        Get
            ' Reads the column called Name, not ItemAttributeName, so a rename of that column must
            ' be matched in both this getter and the setter below.
            Return CStr(GetColumnValue("Name", ""))
        End Get
        Set(ByVal Value As String)
            ' Stores the text unchanged: assigning "  Red " keeps the spaces in the column, while
            ' IsValid trims only for its own check and sees "Red".
            SetColumnValue("Name", Value)
        End Set
    End Property

    Public Property MaintainBatches() As Boolean Implements IItemAttribute.MaintainBatches
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ParentGroupID() As Integer Implements IItemAttribute.ParentGroupID
        Get
            Return 0
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property RateOfExcise() As Decimal Implements IItemAttribute.RateOfExcise
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Remarks() As String Implements IItemAttribute.Remarks
        Get
            ' Same pattern as Description: the Remarks column is read through GetColumnValue with
            ' "" as the second argument, and the result is converted with CStr.
            Return CStr(GetColumnValue("Remarks", ""))
        End Get
        Set(ByVal Value As String)
            ' No length or Nothing check is made here before SetColumnValue, and remarks are not
            ' checked by IsValid.
            SetColumnValue("Remarks", Value)
        End Set
    End Property

    Public Property TariffType() As String Implements IItemAttribute.TariffType
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property TrackDateOfMfg() As Boolean Implements IItemAttribute.TrackDateOfMfg
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatPurchasesAsConsumed() As Boolean Implements IItemAttribute.TreatPurchasesAsConsumed
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatRejectsAsScrap() As Boolean Implements IItemAttribute.TreatRejectsAsScrap
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property TreatSalesAsManufactured() As Boolean Implements IItemAttribute.TreatSalesAsManufactured
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property UseExpiredBatches() As Boolean Implements IItemAttribute.UseExpiredBatches
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property ValuationMethod() As eStockItemValuationMethod Implements IItemAttribute.ValuationMethod
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eStockItemValuationMethod)
        End Set
    End Property

    Public Property VAT() As Decimal Implements IItemAttribute.VAT
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property IsMRPInclOfTax() As Boolean Implements IItemAttribute.IsMRPInclOfTax
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property RateOfMRP() As Decimal Implements IItemAttribute.RateOfMRP
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property StockGroup() As IStockGroup Implements IItemAttribute.StockGroup
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IStockGroup)
        End Set
    End Property

    Public Property StockCategory() As IStockCategory Implements IItemAttribute.StockCategory
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IStockCategory)
        End Set
    End Property

    Public Property BaseUnitOfMeasure() As IUnitOfMeasure Implements IItemAttribute.BaseUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property AdditionalUnitOfMeasure() As IUnitOfMeasure Implements IItemAttribute.AdditionalUnitOfMeasure
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property Warranty() As IWarranty Implements IItemAttribute.Warranty
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IWarranty)
        End Set
    End Property

    Public Property HasWarrantyPeriod() As Boolean Implements IItemAttribute.HasWarrantyPeriod
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property AllowCommission() As Boolean Implements IItemAttribute.AllowCommission
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property RefreshID() As eRefreshID
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eRefreshID)
        End Set
    End Property

    Public Property TrackSerialNumbers() As Boolean Implements IItemAttribute.TrackSerialNumbers
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property HSNCode() As String Implements IItemAttribute.HSNCode
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property BarCodeType() As eBarcodeSymbology Implements IItemAttribute.BarCodeType
        Get
            Return Nothing
        End Get
        Set(ByVal value As eBarcodeSymbology)
        End Set
    End Property

    Public Property IsNotDiscountable() As Boolean Implements IItemAttribute.IsNotDiscountable
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property NettWeight() As Decimal Implements IItemAttribute.NettWeight
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property GrossWeight() As Decimal Implements IItemAttribute.GrossWeight
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property Supplier() As ILedger Implements IItemAttribute.Supplier
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ILedger)
        End Set
    End Property

    Public Property Unit2() As IUnitOfMeasure Implements IItemAttribute.Unit2
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property Unit3() As IUnitOfMeasure Implements IItemAttribute.Unit3
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IUnitOfMeasure)
        End Set
    End Property

    Public Property IsTraderExcise() As Boolean Implements IItemAttribute.IsTraderExcise
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property UseForExciseManufacturing() As Boolean Implements IItemAttribute.UseForExciseManufacturing
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property Bin() As String Implements IItemAttribute.Bin
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property Brand() As IBrand Implements IItemAttribute.Brand
        Get
            Return Nothing
        End Get
        Set(ByVal value As IBrand)
        End Set
    End Property

    Public Property Manufacturer() As IManufacturer Implements IItemAttribute.Manufacturer
        Get
            Return Nothing
        End Get
        Set(ByVal value As IManufacturer)
        End Set
    End Property

    Public Property Model() As String Implements IItemAttribute.Model
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property CommissionFixedAmount() As Decimal Implements IItemAttribute.CommissionFixedAmount
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CommissionMaximumAmount() As Decimal Implements IItemAttribute.CommissionMaximumAmount
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property CommissionPercentageOfSale() As Decimal Implements IItemAttribute.CommissionPercentageOfSale
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property HasSubstituteItem() As Boolean Implements IItemAttribute.HasSubstituteItem
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsInActive() As Boolean Implements IItemAttribute.IsInActive
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsRateInclusiveOfVAT() As Boolean Implements IItemAttribute.IsRateInclusiveOfVAT
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsSetComponents() As Boolean Implements IItemAttribute.IsSetComponents
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsStandardRates() As Boolean Implements IItemAttribute.IsStandardRates
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property IsItemKit() As Boolean Implements IItemAttribute.IsItemKit
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property PrintItemKitDetailsSeparately() As Boolean Implements IItemAttribute.PrintItemKitDetailsSeparately
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property CalculatePriceBasedOnItemKitDetails() As Boolean Implements IItemAttribute.CalculatePriceBasedOnItemKitDetails
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property ShowImage() As Boolean Implements IItemAttribute.ShowImage
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public ReadOnly Property ItemImage() As System.Drawing.Bitmap
        Get
            Return Nothing
        End Get
    End Property

    Public Property SupplierItemName() As String Implements IItemAttribute.SupplierItemName
        Get
            Return Nothing
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Property IncludeNameInStockItemName() As Boolean Implements IItemAttribute.IncludeNameInStockItemName
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Property UnitForPrinting() As eUnitForPrinting Implements IItemAttribute.UnitForPrinting
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eUnitForPrinting)
        End Set
    End Property

    Public Property TypeOfItem() As ITypeOfItem Implements IItemAttribute.TypeOfItem
        Get
            Return Nothing
        End Get
        Set(ByVal Value As ITypeOfItem)
        End Set
    End Property

    Public Property ExciseMfgAbetment() As Decimal Implements IItemAttribute.ExciseMfgAbetment
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ExciseMfgAvgContentPerPkg() As Decimal Implements IItemAttribute.ExciseMfgAvgContentPerPkg
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property ExciseMfgChapterSubHeading() As String Implements IItemAttribute.ExciseMfgChapterSubHeading
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseMfgIdentificationMark() As String Implements IItemAttribute.ExciseMfgIdentificationMark
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property ExciseMfgItemName() As String Implements IItemAttribute.ExciseMfgItemName
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Public Property IsCostCentresOn() As Boolean Implements IItemAttribute.IsCostCentresOn
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

#End Region

#Region " Initilisations "

    ''' <summary>
    ''' Runs the base defaults first and then adds this record's settings, including a flag read
    ''' from the setupvalues row whose changewhat is 'Trackbatches'.
    ''' </summary>
    Protected Overrides Sub SetDefault()
        MyBase.SetDefault() ' generally at top of the procedure
        ' These assignments come after the base defaults, so they override anything the base
        ' sets on the same members.
        Me.RefreshID = eRefreshID.ItemAttributeView
        ' CBool accepts "True" or "False" text, or numeric text where nonzero means True. Any
        ' other text, or DBNull from an empty value column, throws InvalidCastException. The
        ' setting is read again each time defaults are applied.
        Me.MaintainBatches = CBool(New DBMisc().ExecuteQueryReturnField("select value from setupvalues where changewhat = 'Trackbatches'"))
    End Sub

#End Region

#Region " Validation and Saving "

    Private Function InternalIsValid() As Boolean
        Return False
    End Function

    Private Function InternalSave() As Boolean
        Return False
    End Function

    Private Sub ValidateUnitForPrinting()
    End Sub

    Public Function Contains(ByVal UnitID As UnitOfMeasure) As Boolean
        Return False
    End Function

    ''' <summary>A template needs a name.</summary>
    Public Overrides Function IsValid() As Boolean
        ' Trim removes leading and trailing white space before the compare, so a name of "   "
        ' becomes "" and fails, while "  Red " becomes "Red" and passes. The Save override in this
        ' class does not call IsValid, so a caller that needs the check must run it before saving.
        Return ItemAttributeName.Trim() <> ""
    End Function

    Public Overrides Sub Delete()
        ' Deletion is left to the base class, which works from the view passed to MyBase.New
        ' rather than this class's shadowed _view; on the parameterless constructor path, that
        ' base view is Nothing.
        MyBase.Delete()
    End Sub

    ''' <summary>Writes the template's row (a new one is inserted and takes its key).</summary>
    Public Overrides Sub Save()
        ' Uses the shadowed, typed _view rather than the base copy and passes the whole entity to
        ' it. On the parameterless constructor path _view is Nothing, so this call throws
        ' NullReferenceException, and no validation runs before it.
        _view.UpdateBaseView(Me)
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IItemAttribute.SaveAs
    End Sub

    Protected Overrides Function GetView() As IBaseView
        Return Nothing
    End Function

    Public Overrides Function GetXML() As String
        Return Nothing
    End Function

    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean
        Return False
    End Function

    Private Sub HasPermissionToSave()
    End Sub

    Private Sub HasPermissionToDelete()
    End Sub

#End Region

#Region " Details "

    Public Function CreateAttributesDetailsRow() As IItemAttributeDetail Implements IItemAttribute.CreateAttributesDetailsRow
        Return Nothing
    End Function

    Public ReadOnly Property AttributeDetails() As IItemAttributeDetailView Implements IItemAttribute.AttributeDetails
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateAttributesChildDetailsRow() As IItemAttributeChildDetails Implements IItemAttribute.CreateAttributesChildDetailsRow
        Return Nothing
    End Function

    Public ReadOnly Property AttributeChildDetails() As IItemAttributeChildDetailsView Implements IItemAttribute.AttributeChildDetails
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateDefaultLedgerListRow() As IItemAttributeDefaultLedger Implements IItemAttribute.CreateDefaultLedgerListRow
        Return Nothing
    End Function

    Public ReadOnly Property DefaultLedgerList() As IItemAttributeDefaultLedgerView Implements IItemAttribute.DefaultLedgerList
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateTraderExciseDetailsRow() As IItemAttributeTraderExciseDetail Implements IItemAttribute.CreateTraderExciseDetailsRow
        Return Nothing
    End Function

    Public ReadOnly Property TraderExciseDetails() As IItemAttributeTraderExciseDetailView Implements IItemAttribute.TraderExciseDetails
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateExciseManufacturingDetail() As IItemAttributeExciseManufacturingDetail Implements IItemAttribute.CreateExciseManufacturingDetail
        Return Nothing
    End Function

    Public ReadOnly Property ExciseManufacturingDetails() As IItemAttributeExciseManufacturingDetailView Implements IItemAttribute.ExciseManufacturingDetails
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateComponentListRow() As IItemAttributeComponentList Implements IItemAttribute.CreateComponentListRow
        Return Nothing
    End Function

    Public ReadOnly Property ComponentList() As IItemAttributeComponentListView Implements IItemAttribute.ComponentList
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateAdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufacture Implements IItemAttribute.CreateAdditionalCostOfManufacture
        Return Nothing
    End Function

    Public ReadOnly Property AdditionalCostOfManufacture() As IItemAttributeAdditionalCostOfManufactureView Implements IItemAttribute.AdditionalCostOfManufacture
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateSubstitute() As IItemAttributeSubstitute Implements IItemAttribute.CreateSubstitute
        Return Nothing
    End Function

    Public ReadOnly Property Substitute() As IItemAttributeSubstituteView Implements IItemAttribute.Substitute
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateValueListRow() As IItemAttributeValueList Implements IItemAttribute.CreateValueListRow
        Return Nothing
    End Function

    Public ReadOnly Property ValueList() As IItemAttributeValueListView Implements IItemAttribute.ValueList
        Get
            Return Nothing
        End Get
    End Property

    Private Sub ValidateAttributeDetails()
    End Sub

#End Region

#Region " Stock Items "

    Public Function DeleteItems(ByVal MasterItemGUID As String, ByVal SkipUsedItems As Boolean) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' These overloads differ only in key type, and VB picks one by the argument's static type.
    ''' A numeric key held in a String goes to the MasterItemGUID overload, not this one.
    ''' </summary>
    Private Function InternalDelete(ByVal Primarykey As Integer) As Boolean
        Return False
    End Function

    Private Function InternalDelete(ByVal MasterItemGUID As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' This follows the same rule as InternalDelete: an Integer argument lands here and a
    ''' String lands on the MasterItemGUID overload.
    ''' </summary>
    Private Function InternalUpdate(ByVal Primarykey As Integer) As Boolean
        Return False
    End Function

    Private Function InternalUpdate(ByVal MasterItemGUID As String) As Boolean
        Return False
    End Function

    Public Function GetPossibleStockItemNames() As String() Implements IItemAttribute.GetPossibleStockItemNames
        Return Nothing
    End Function

    Public Function GetPossibleStockItemNamesObject() As Object()
        Return Nothing
    End Function

    Private Function GenerateStockItems(ByVal ItemList As String()) As Boolean
        Return False
    End Function

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

End Class
