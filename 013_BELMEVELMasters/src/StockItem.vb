' Wraps one stock-item master row and exposes its columns as typed properties. Each property reads
' through the base entity's GetColumnValue and writes through SetColumnValue, naming the column
' either by a STOCKITEM_ constant or by a column member of the StockItemView that owns the entity
' (reached through myView). Some getters pass the value through CheckDefaultValue to replace
' Nothing or NULL, and others convert the stored value directly. The child lists (default ledgers,
' components, batch allocations, standard rates and trader excise details) are views that are
' created with the item as owner the first time they are read, then cached in fields; the
' Create...Row factories add rows to those cached views. Save writes the item's own row through
' the owning view first, then saves every current or deleted row of each opened list under the
' item's PrimaryKey.
Imports Common
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Drawing.Drawing2D
Imports TPPIAPI
''' <summary>
''' Marked Serializable, so the cached child-view fields and the RefreshID and LoadedFromXML flags
''' are serialized with the item; mStandardRates is the exception, because it is NonSerialized and
''' comes back as Nothing.
''' </summary>
<Serializable()> Public Class StockItem
    Inherits BaseMasterEntity
    Implements IStockItem

    ''' <summary>
    ''' Builds the entity over a row that has already been read through the given view; the base
    ''' constructor receives both the view and the row.
    ''' </summary>
    Sub New(ByVal _view As StockItemView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    ''' <summary>
    ''' Takes only the view and no row argument, so which row the entity works on is left to the
    ''' base constructor.
    ''' </summary>
    Sub New(ByVal _view As StockItemView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' Starts with no view. GetView creates a StockItemView on its first call, and until then
    ''' myView is Nothing, so any property keyed by a myView column throws NullReferenceException.
    ''' </summary>
    Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>The stock item with this ID, from a fresh stock item view.</summary>
    Public Shared Function GetStockItem(ByVal id As Integer) As StockItem
        ' Each call builds a new view and looks the ID up there. CType returns Nothing when the
        ' lookup returns Nothing, and throws InvalidCastException when the lookup returns an
        ' entity that isn't a StockItem.
        Return CType(New StockItemView().GetByPrimaryKey(id), StockItem)
    End Function

    ''' <summary>The stock item with this name, from a fresh stock item view; Nothing when none has it.</summary>
    Public Shared Function GetStockItem(ByVal name As String) As StockItem
        ' Scans every item that a new view enumerates, in order. The first item whose base Name
        ' equals the argument under the project's Option Compare setting is returned, so with
        ' duplicate names the later items are never found. Declaring the loop variable As
        ' StockItem casts each element, so the view must yield StockItem entities.
        For Each item As StockItem In New StockItemView()
            If item.Name = name Then Return item
        Next
        ' Reached only when no item matched, which includes the case of an empty view.
        Return Nothing
    End Function

    ''' <summary>
    ''' Shadows the base View only to expose it as IStockItemView. The cast throws
    ''' InvalidCastException if the base view is of some other type.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStockItemView Implements IStockItem.View
        Get
            Return CType(MyBase.View, IStockItemView)
        End Get
    End Property

    ''' <summary>
    ''' Shadows the base property only so that it can implement IStockItem.RemoteID; it returns the
    ''' base value unchanged.
    ''' </summary>
    Public Shadows ReadOnly Property RemoteID() As String Implements IStockItem.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    ''' <summary>
    ''' A private pass-through to the base AlterIDm value; the getter and setter do no conversion or
    ''' checking.
    ''' </summary>
    Private Property AlterID() As Integer
        Get
            Return MyBase.AlterIDm
        End Get
        Set(ByVal Value As Integer)
            MyBase.AlterIDm = Value
        End Set
    End Property


    ''' <summary>The stock item view, which names the item's columns.</summary>
    Private ReadOnly Property myView() As StockItemView
        Get
            ' TryCast gives Nothing instead of throwing when m_view is not a StockItemView. Every
            ' property below that reads a myView column then fails with NullReferenceException.
            Return TryCast(m_view, StockItemView)
        End Get
    End Property

    ''' <summary>The value, or defaultValue when it is Nothing or NULL.</summary>
    Private Shared Function CheckDefaultValue(ByVal value As Object, ByVal defaultValue As Object) As Object
        ' Replaces only Nothing and DBNull; a real 0, False or empty string passes through. For
        ' example, CheckDefaultValue(DBNull.Value, -1) returns -1, while CheckDefaultValue(0, -1)
        ' returns 0. The result is typed Object, so each caller relies on implicit conversion to
        ' its own property type.
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        Return value
    End Function

#Region "Properties of StockItems"
    Public Property AdditionalUnits() As Integer Implements IStockItem.AdditionalUnits
        Get
            ' Converted with CInt and no NULL fallback, so if GetColumnValue returns DBNull the
            ' conversion throws InvalidCastException. AdditionalUnitOfMeasure reads and writes
            ' this same column as a unit entity.
            Return CInt(MyBase.GetColumnValue(STOCKITEM_ADDITIONALUNITS))
        End Get
        Set(ByVal Value As Integer)
            SetColumnValue(STOCKITEM_ADDITIONALUNITS, Value)
        End Set
    End Property

    Public Property BaseUnits() As Integer Implements IStockItem.BaseUnits
        Get
            ' Here the raw value reaches CheckDefaultValue before any conversion, so a missing
            ' base unit reads as -1 rather than 0. For example, a NULL column returns -1 and a
            ' stored 7 returns 7. BaseUnitOfMeasure shares this column.
            Return CheckDefaultValue(MyBase.GetColumnValue(STOCKITEM_BASEUNITS), -1)
        End Get
        Set(ByVal Value As Integer)
            SetColumnValue(STOCKITEM_BASEUNITS, Value)
        End Set
    End Property

    Public Property BasicQty() As Decimal Implements IStockItem.BasicQty
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_BASICQTY), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_BASICQTY, Value)
        End Set
    End Property

    Public Property CategoryID() As Integer Implements IStockItem.CategoryID
        Get
            ' CategoryID and StockCategory read and write the same column, one as an Integer and
            ' the other as a category entity, so setting either one changes what the other reads.
            Return CheckDefaultValue(CInt(MyBase.GetColumnValue(STOCKITEM_CATEGORYID)), 0)
        End Get
        Set(ByVal Value As Integer)
            SetColumnValue(STOCKITEM_CATEGORYID, Value)
        End Set
    End Property

    Public Property Conversion() As Decimal Implements IStockItem.Conversion
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_CONVERSION), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_CONVERSION, Value)
        End Set
    End Property

    Public Property CostingMethod() As eStockItemCostingMethod Implements IStockItem.CostingMethod
        Get
            ' The stored value is cast straight to eStockItemCostingMethod with no default. An
            ' enum cast accepts any underlying number, so a value that matches no named member
            ' still converts.
            Return CType(MyBase.GetColumnValue(STOCKITEM_COSTINGMETHOD), eStockItemCostingMethod)
        End Get
        Set(ByVal Value As eStockItemCostingMethod)
            SetColumnValue(STOCKITEM_COSTINGMETHOD, Value)
        End Set
    End Property

    Public Property Denominator() As Decimal Implements IStockItem.Denominator
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_DENOMINATOR), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_DENOMINATOR, Value)
        End Set
    End Property

    Public Property Description() As String Implements IStockItem.Description
        Get
            ' CStr of Nothing yields Nothing, so a description that GetColumnValue returns as
            ' Nothing comes back as Nothing rather than as an empty string.
            Return CStr(MyBase.GetColumnValue(STOCKITEM_DESCRIPTION))
        End Get
        Set(ByVal Value As String)
            SetColumnValue(STOCKITEM_DESCRIPTION, Value)
        End Set
    End Property

    Public Property ExpiryDates() As Boolean Implements IStockItem.ExpiryDates
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_EXPIRYDATES)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_EXPIRYDATES, Value)
        End Set
    End Property

    Public Property IgnoreNegativeStock() As Boolean Implements IStockItem.IgnoreNegativeStock
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_IGNORENEGATIVESTOCK)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_IGNORENEGATIVESTOCK, Value)
        End Set
    End Property

    Public Property IgnorePhysicalDifference() As Boolean Implements IStockItem.IgnorePhysicalDifference
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_IGNOREPHYSICALDIFFERENCE)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_IGNOREPHYSICALDIFFERENCE, Value)
        End Set
    End Property

    Public Property IsDefaultLedgers() As Boolean Implements IStockItem.IsDefaultLedgers
        Get
            ' Unlike most flags around it, this one has no CheckDefaultValue wrapper, so the
            ' column must hold a value that CBool can convert.
            Return CBool(MyBase.GetColumnValue(STOCKITEM_ISDEFAULTLEDGERS))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_ISDEFAULTLEDGERS, Value)
        End Set
    End Property

    Public Property IsSetComponents() As Boolean Implements IStockItem.IsSetComponents
        Get
            ' The property is named IsSetComponents, but it is stored in the
            ' STOCKITEM_MAINTAINCOMPONENTS column.
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_MAINTAINCOMPONENTS)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_MAINTAINCOMPONENTS, Value)
        End Set
    End Property

    Public Property IsStandardRates() As Boolean Implements IStockItem.IsStandardRates
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_ISSTANDARDRATES)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_ISSTANDARDRATES, Value)
        End Set
    End Property
    ''' <summary>
    ''' ItemName is a column of its own. The shared GetStockItem(name) lookup compares the base Name
    ''' instead and never reads this property.
    ''' </summary>
    Public Property ItemName() As String Implements IStockItem.ItemName
        Get
            Return CStr(MyBase.GetColumnValue(STOCKITEM_ITEMNAME))
        End Get
        Set(ByVal Value As String)

            SetColumnValue(STOCKITEM_ITEMNAME, Value)
        End Set
    End Property

    Public Property MaintainBatches() As Boolean Implements IStockItem.MaintainBatches
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_MAINTAINBATCHES)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_MAINTAINBATCHES, Value)
        End Set
    End Property

    Public Property OpeningBalance() As Decimal Implements IStockItem.OpeningBalance
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_OPENINGBALANCE), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_OPENINGBALANCE, Value)
        End Set
    End Property

    Public Property OpeningRate() As Decimal Implements IStockItem.OpeningRate
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_OPENINGRATE), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_OPENINGRATE, Value)
        End Set
    End Property

    Public Property OpeningValue() As Decimal Implements IStockItem.OpeningValue
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_OPENINGVALUE), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_OPENINGVALUE, Value)
        End Set
    End Property

    Public Property ParentGroupID() As Integer Implements IStockItem.ParentGroupID
        Get
            ' ParentGroupID and StockGroup map to the same column, so setting either one
            ' overwrites what the other reads.
            Return CInt(MyBase.GetColumnValue(STOCKITEM_PARENTGROUPID))
        End Get
        Set(ByVal Value As Integer)
            SetColumnValue(STOCKITEM_PARENTGROUPID, Value)
        End Set
    End Property

    Public Property PartNumber() As String Implements IStockItem.PartNumber
        Get
            Return CStr(MyBase.GetColumnValue(STOCKITEM_PARTNUMBER))
        End Get
        Set(ByVal Value As String)
            Me.SetColumnValue(STOCKITEM_PARTNUMBER, Value)
        End Set
    End Property

    Public Property RateOfExcise() As Decimal Implements IStockItem.RateOfExcise
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_RATEOFEXCISE), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_RATEOFEXCISE, Value)
        End Set
    End Property

    Public Property Remarks() As String Implements IStockItem.Remarks
        Get
            Return CStr(MyBase.GetColumnValue(STOCKITEM_REMARKS))
        End Get
        Set(ByVal Value As String)
            SetColumnValue(STOCKITEM_REMARKS, Value)
        End Set
    End Property

    Public Property SAT() As Decimal Implements IStockItem.SAT
        Get
            ' Cast straight to Decimal with no NULL fallback; if GetColumnValue returns DBNull,
            ' the cast throws InvalidCastException.
            Return CType(MyBase.GetColumnValue(STOCKITEM_SAT), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_SAT, Value)
        End Set
    End Property

    Public Property TariffType() As String Implements IStockItem.TariffType
        Get
            Return CStr(MyBase.GetColumnValue(STOCKITEM_TARIFFTYPE))
        End Get
        Set(ByVal Value As String)
            SetColumnValue(STOCKITEM_TARIFFTYPE, Value)

        End Set
    End Property

    Public Property TrackDateOfMfg() As Boolean Implements IStockItem.TrackDateOfMfg
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_TRACKDATEOFMFG)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_TRACKDATEOFMFG, Value)
        End Set
    End Property

    Public Property TreatPurchasesAsConsumed() As Boolean Implements IStockItem.TreatPurchasesAsConsumed
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_TREATPURCHASEASCONSUMED)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_TREATPURCHASEASCONSUMED, Value)
        End Set
    End Property

    Public Property TreatRejectsAsScrap() As Boolean Implements IStockItem.TreatRejectsAsScrap
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_TREATREJECTSASSCRAP)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_TREATREJECTSASSCRAP, Value)
        End Set
    End Property

    Public Property TreatSalesAsManufactured() As Boolean Implements IStockItem.TreatSalesAsManufactured
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_TREATSALESMANUFACTURED)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_TREATSALESMANUFACTURED, Value)
        End Set
    End Property

    Public Property UseExpiredBatches() As Boolean Implements IStockItem.UseExpiredBatches
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(STOCKITEM_USEEXPIREDBATCHES)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_USEEXPIREDBATCHES, Value)
        End Set
    End Property

    Public Property ValuationMethod() As eStockItemValuationMethod Implements IStockItem.ValuationMethod
        Get
            Return CType(MyBase.GetColumnValue(STOCKITEM_VALUATIONMETHOD), eStockItemValuationMethod)
        End Get
        Set(ByVal Value As eStockItemValuationMethod)
            SetColumnValue(STOCKITEM_VALUATIONMETHOD, Value)
        End Set
    End Property

    Public Property VAT() As Decimal Implements IStockItem.VAT
        Get
            ' Like SAT, the value is converted without a default.
            Return CType(MyBase.GetColumnValue(STOCKITEM_VAT), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_VAT, Value)
        End Set
    End Property

    Public Property IsMRPInclOfTax() As Boolean Implements IStockItem.IsMRPInclOfTax
        Get
            ' Assigning to the property name sets the getter's return value. The raw value goes
            ' through CheckDefaultValue first, so NULL becomes 0 and then converts implicitly to
            ' False; any other stored value is converted to Boolean in the same implicit way, so a
            ' stored 1 gives True.
            IsMRPInclOfTax = CheckDefaultValue(MyBase.GetColumnValue(STOCKITEM_ISMRPINCLTAX), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_ISMRPINCLTAX, Value)
        End Set
    End Property

    Public Property RateOfMRP() As Decimal Implements IStockItem.RateOfMRP
        Get
            ' NULL is turned into 0 before the cast, so an item with no MRP reads 0D, while a
            ' stored 125.50 reads 125.50.
            Return CType(CheckDefaultValue(MyBase.GetColumnValue(STOCKITEM_RATEOFMRP), 0), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_RATEOFMRP, Value)
        End Set
    End Property

    Public Property IsRateInclusiveOfVAT() As Boolean Implements IStockITem.IsRateInclusiveOfVAT
        Get
            ' Follows the same pattern as IsMRPInclOfTax: a NULL column reads as False, and any
            ' other value is converted implicitly.
            IsRateInclusiveOfVAT = CheckDefaultValue(MyBase.GetColumnValue(STOCKITEM_ISRATEINCLVAT), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(STOCKITEM_ISRATEINCLVAT, Value)
        End Set
    End Property

    Public Property Brand() As IBrand Implements IStockItem.Brand
        Get

            ' The column value itself is cast to IBrand, so GetColumnValue must yield a brand
            ' entity or Nothing for this column; any other value throws InvalidCastException.
            Return CType(MyBase.GetColumnValue(myView.colBrand), IBrand)
        End Get
        Set(ByVal value As IBrand)
            ' Passes the entity to SetColumnValue unchanged; turning it into what the row stores
            ' is left to SetColumnValue.
            SetColumnValue(myView.colBrand, value)
        End Set
    End Property

    Public Property Manufacturer() As IManufacturer Implements IStockItem.Manufacturer
        Get
            Return CType(MyBase.GetColumnValue(myView.colManufacturer), IManufacturer)
        End Get
        Set(ByVal value As IManufacturer)
            SetColumnValue(myView.colManufacturer, value)
        End Set
    End Property

    Public Property Model() As String Implements IStockItem.Model
        Get
            Return CStr(MyBase.GetColumnValue(myView.colModel))
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colModel, Value)
        End Set
    End Property

    Public Property IsNonReturnable() As Boolean Implements IStockItem.IsNonReturnable
        Get
            Return CBool(MyBase.GetColumnValue(myView.colIsNonReturnable))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colIsNonReturnable, value)
        End Set
    End Property

    Public Property StockGroup() As IStockGroup Implements IStockItem.StockGroup
        Get
            ' Reads the same column as ParentGroupID, but expects GetColumnValue to return an
            ' IStockGroup for it.
            Return CType(MyBase.GetColumnValue(STOCKITEM_PARENTGROUPID), IStockGroup)
        End Get
        Set(ByVal Value As IStockGroup)
            SetColumnValue(STOCKITEM_PARENTGROUPID, Value)
        End Set
    End Property

    Public Property StockCategory() As IStockCategory Implements IStockItem.StockCategory
        Get
            ' Reads the same column as CategoryID, but expects GetColumnValue to return an
            ' IStockCategory.
            Return CType(MyBase.GetColumnValue(STOCKITEM_CATEGORYID), IStockCategory)
        End Get
        Set(ByVal Value As IStockCategory)
            SetColumnValue(STOCKITEM_CATEGORYID, Value)
        End Set
    End Property

    Public Property BaseUnitOfMeasure() As IUnitOfMeasure Implements IStockItem.BaseUnitOfMeasure
        Get
            ' Shares its column with BaseUnits. BaseUnitDecimalPlaces reads the unit through this
            ' property.
            Return CType(MyBase.GetColumnValue(STOCKITEM_BASEUNITS), IUnitOfMeasure)
        End Get
        Set(ByVal Value As IUnitOfMeasure)
            SetColumnValue(STOCKITEM_BASEUNITS, Value)
        End Set
    End Property

    Public Property AdditionalUnitOfMeasure() As IUnitOfMeasure Implements IStockItem.AdditionalUnitOfMeasure
        Get
            ' Shares its column with AdditionalUnits. HasAdditionalUnit tests this property for
            ' Nothing.
            Return CType(MyBase.GetColumnValue(STOCKITEM_ADDITIONALUNITS), IUnitOfMeasure)
        End Get
        Set(ByVal Value As IUnitOfMeasure)
            SetColumnValue(STOCKITEM_ADDITIONALUNITS, Value)
        End Set
    End Property

    Public Property Unit2() As IUnitOfMeasure Implements IStockItem.Unit2
        Get
            ' The second and third units come only from view columns, not from STOCKITEM_
            ' constants, so they need myView to be a StockItemView.
            Return CType(MyBase.GetColumnValue(myView.colUnit2), IUnitOfMeasure)
        End Get
        Set(ByVal value As IUnitOfMeasure)
            SetColumnValue(myView.colUnit2, value)
        End Set
    End Property

    Public Property Unit3() As IUnitOfMeasure Implements IStockItem.Unit3
        Get
            Return CType(MyBase.GetColumnValue(myView.colUnit3), IUnitOfMeasure)
        End Get
        Set(ByVal value As IUnitOfMeasure)
            SetColumnValue(myView.colUnit3, value)
        End Set
    End Property


    Public Property HasSubstituteItem() As Boolean Implements IStockItem.HasSubstituteItem
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colHasSubstituteItem)), 0)

        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colHasSubstituteItem, Value)
        End Set
    End Property
    Public Property IsCostCentresOn() As Boolean Implements IStockItem.IsCostCentresOn
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colIsCostCentresOn)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colIsCostCentresOn, Value)
        End Set
    End Property

    Public Property ExpiryDateFormat() As eDateFormat Implements IStockItem.ExpiryDateFormat
        Get
            ' Cast straight to eDateFormat, with no default for a missing value.
            Return CType(MyBase.GetColumnValue(myView.colExpiryDateFormat), eDateFormat)
        End Get
        Set(ByVal value As eDateFormat)
            SetColumnValue(myView.colExpiryDateFormat, value)
        End Set
    End Property

    Public Property CalculatePriceBasedOnItemKitDetails() As Boolean Implements IStockItem.CalculatePriceBasedOnItemKitDetails
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colCalcPriceKit)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colCalcPriceKit, Value)
        End Set
    End Property

    Public Property IsItemKit() As Boolean Implements IStockItem.IsItemKit
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colIsItemKit)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colIsItemKit, Value)
        End Set
    End Property

    Public Property PrintItemKitDetailsSeparately() As Boolean Implements IStockItem.PrintItemKitDetailsSeparately
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colPrintItemKitDetailsSeparately)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colPrintItemKitDetailsSeparately, Value)
        End Set
    End Property

    Public Property Warranty() As IWarranty Implements IStockItem.Warranty
        Get
            ' Stored through STOCKITEM_WARRANTYPERIODID. HasWarrantyPeriod is a separate flag
            ' column, and nothing in this class keeps the two in step.
            Return CType(MyBase.GetColumnValue(STOCKITEM_WARRANTYPERIODID), IWarranty)
        End Get
        Set(ByVal Value As IWarranty)
            SetColumnValue(STOCKITEM_WARRANTYPERIODID, Value)
        End Set
    End Property

    Public Property HasWarrantyPeriod() As Boolean Implements IStockItem.HasWarrantyPeriod
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colHasWarrantyPeriod)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colHasWarrantyPeriod, Value)
        End Set
    End Property

    Public Property AllowCommission() As Boolean Implements IStockItem.AllowCommission
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colAllowCommission)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colAllowCommission, Value)
        End Set
    End Property

    Public Property BarCodeType() As eBarcodeSymbology Implements IStockItem.BarCodeType
        Get
            ' Cast straight to eBarcodeSymbology, with no default for a missing value.
            Return CType(MyBase.GetColumnValue(myView.colBarCodeType), eBarcodeSymbology)
        End Get
        Set(ByVal value As eBarcodeSymbology)
            SetColumnValue(myView.colBarCodeType, value)
        End Set
    End Property

    Public Property IsNotDiscountable() As Boolean Implements IStockItem.IsNotDiscountable
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colNoDiscount)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colNoDiscount, Value)
        End Set
    End Property

    Public Property Bin() As String Implements IStockItem.Bin
        Get
            Return CStr(MyBase.GetColumnValue(myView.colBin))
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colBin, Value)
        End Set
    End Property

    ''' <summary>
    ''' The fixed amount, the maximum and the percentage of sale are three separate columns; this
    ''' class never compares or combines them.
    ''' </summary>
    Public Property CommissionFixedAmount() As Decimal Implements IStockItem.CommissionFixedAmount
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colCommFixedAllowed), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colCommFixedAllowed, Value)
        End Set
    End Property

    Public Property CommissionMaximumAmount() As Decimal Implements IStockItem.CommissionMaximumAmount
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colCommMaxAllowed), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colCommMaxAllowed, Value)
        End Set
    End Property

    Public Property CommissionPercentageOfSale() As Decimal Implements IStockItem.CommissionPercentageOfSale
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colCommSaleAllowed), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colCommSaleAllowed, Value)
        End Set
    End Property

    Public Property NettWeight() As Decimal Implements IStockItem.NettWeight
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colNetWeight), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colNetWeight, Value)
        End Set
    End Property

    Public Property GrossWeight() As Decimal Implements IStockItem.GrossWeight
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colGrossWeight), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colGrossWeight, Value)
        End Set
    End Property

    ''' <summary>
    ''' Height, Width and Length are plain numbers. Their units are stored in the UnitFor...
    ''' properties below, and this class never applies those units to them.
    ''' </summary>
    Public Property Height() As Decimal Implements IStockItem.Height
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colHeight), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colHeight, Value)
        End Set
    End Property

    Public Property Width() As Decimal Implements IStockItem.Width
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colWidth), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colWidth, Value)
        End Set
    End Property

    Public Property Length() As Decimal Implements IStockItem.Length
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colLength), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colLength, Value)
        End Set
    End Property

    Public Property UnitForHeight() As eStandardUoM Implements IStockItem.UnitForHeight
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colUnitForHeight), eStandardUoM), 0)
        End Get
        Set(ByVal Value As eStandardUoM)
            SetColumnValue(myView.colUnitForHeight, Value)
        End Set
    End Property

    Public Property UnitForWidth() As eStandardUoM Implements IStockItem.UnitForWidth
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colUnitForWidth), eStandardUoM), 0)
        End Get
        Set(ByVal Value As eStandardUoM)
            SetColumnValue(myView.colUnitForWidth, Value)
        End Set
    End Property

    Public Property UnitForLength() As eStandardUoM Implements IStockItem.UnitForLength
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colUnitForLength), eStandardUoM), 0)
        End Get
        Set(ByVal Value As eStandardUoM)
            SetColumnValue(myView.colUnitForLength, Value)
        End Set
    End Property

    ''' <summary>
    ''' An auto-implemented property, so its value lives only on this object and not in the data row
    ''' that GetColumnValue reads; it starts False on each new instance.
    ''' </summary>
    Friend Property IsValidAllocation() As Boolean
#End Region


#Region "Properties of Reorder limits"


#End Region

#Region " Implements IMasters "
    ''' <summary>
    ''' RefreshID shadows the base member with a field of its own, so code that reaches it through a
    ''' base-typed reference gets the base member, never this field.
    ''' </summary>
    Private mRefreshId As eRefreshID
    Public Shadows Property RefreshID() As eRefreshID
        Get
            Return mRefreshId
        End Get
        Set(ByVal Value As eRefreshID)
            mRefreshId = Value
        End Set
    End Property

    ''' <summary>
    ''' Set and read only through LoadedFromXML, and no row column backs it.
    ''' </summary>
    Private mParsedFromXML As Boolean
    Public Property LoadedFromXML() As Boolean
        Get
            Return mParsedFromXML
        End Get
        Set(ByVal Value As Boolean)
            mParsedFromXML = Value
        End Set
    End Property
#End Region

#Region "Interface Variables"


#End Region

    Public Property MinimumOrderBase() As Decimal Implements IStockItem.MinimumOrderBase
        Get
            ' The reorder and minimum-order values are read with straight casts. If GetColumnValue
            ' returns DBNull for any of them, the cast throws InvalidCastException instead of
            ' falling back to a default.
            Return CType(MyBase.GetColumnValue(myView.colMinOrderBase), Decimal)
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue(myView.colMinOrderBase, value)
        End Set
    End Property

    Public Property MinOrderAsHigher() As Boolean Implements IStockItem.MinOrderAsHigher
        Get
            Return CBool(MyBase.GetColumnValue(myView.colMinOrderAsHigher))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colMinOrderAsHigher, value)
        End Set
    End Property

    Public Property MinOrderPeriod() As eReOrderPeriod Implements IStockItem.MinOrderPeriod
        Get
            Return CType(MyBase.GetColumnValue(myView.colMinOrderPeriod), eReOrderPeriod)
        End Get
        Set(ByVal value As eReOrderPeriod)
            SetColumnValue(myView.colMinOrderPeriod, value)
        End Set
    End Property

    Public Property MinOrderPeriodLength() As Integer Implements IStockItem.MinOrderPeriodLength
        Get
            ' CInt of the stored period length, with no default; the number is paired with the
            ' eReOrderPeriod read by MinOrderPeriod.
            Return CInt(MyBase.GetColumnValue(myView.colMinOrdPeriodLength))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue(myView.colMinOrdPeriodLength, value)
        End Set
    End Property

    Public Property MinOrderRoundLimit() As Decimal Implements IStockItem.MinOrderRoundLimit
        Get
            Return CType(MyBase.GetColumnValue(myView.colMinOrderRoundLimit), Decimal)
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue(myView.colMinOrderRoundLimit, value)
        End Set
    End Property

    Public Property MinOrderRoundType() As eRoundingMethods Implements IStockItem.MinOrderRoundType
        Get
            Return CType(MyBase.GetColumnValue(myView.colMinOrderRoundType), eRoundingMethods)
        End Get
        Set(ByVal value As eRoundingMethods)
            SetColumnValue(myView.colMinOrderRoundType, value)
        End Set
    End Property

    Public Property ReOrderAsHigher() As Boolean Implements IStockItem.ReOrderAsHigher
        Get
            Return CBool(MyBase.GetColumnValue(myView.colReOrderAsHigher))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colReOrderAsHigher, value)
        End Set
    End Property

    Public Property ReorderBase() As Decimal Implements IStockItem.ReorderBase
        Get
            Return CType(MyBase.GetColumnValue(myView.colReOrderBase), Decimal)
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue(myView.colReOrderBase, value)
        End Set
    End Property

    Public Property ReOrderPeriod() As eReOrderPeriod Implements IStockItem.ReOrderPeriod
        Get
            Return CType(MyBase.GetColumnValue(myView.colReOrdPeriod), eReOrderPeriod)
        End Get
        Set(ByVal value As eReOrderPeriod)
            SetColumnValue(myView.colReOrdPeriod, value)
        End Set
    End Property

    Public Property ReOrderPeriodLength() As Integer Implements IStockItem.ReOrderPeriodLength
        Get
            ' Like MinOrderPeriodLength, this is a bare CInt, and it is paired with ReOrderPeriod.
            Return CInt(MyBase.GetColumnValue(myView.colReOrdPeriodLength))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue(myView.colReOrdPeriodLength, value)
        End Set
    End Property

    Public Property ReOrderRoundLimit() As Decimal Implements IStockItem.ReOrderRoundLimit
        Get
            Return CType(MyBase.GetColumnValue(myView.colReOrderRoundLimit), Decimal)
        End Get
        Set(ByVal value As Decimal)
            SetColumnValue(myView.colReOrderRoundLimit, value)
        End Set
    End Property

    Public Property ReOrderRoundType() As eRoundingMethods Implements IStockItem.ReOrderRoundType
        Get
            Return CType(MyBase.GetColumnValue(myView.colReOrderRoundType), eRoundingMethods)
        End Get
        Set(ByVal value As eRoundingMethods)
            SetColumnValue(myView.colReOrderRoundType, value)
        End Set
    End Property

    Public Property TrackSerialNumbers() As Boolean Implements IStockItem.TrackSerialNumbers
        Get
            Return CheckDefaultValue(CBool(MyBase.GetColumnValue(myView.colTrackSerialNumbers)), 0)
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue(myView.colTrackSerialNumbers, Value)
        End Set
    End Property

    Public Property HSNCode() As String Implements IStockItem.HSNCode
        Get
            Return CStr(MyBase.GetColumnValue(myView.colHSNCode))
        End Get
        Set(ByVal value As String)
            SetColumnValue(myView.colHSNCode, value)
        End Set
    End Property

    Public Property MasterItemGUID() As String
        Get
            ' MasterItemGUID implements no IStockItem member, so it can be reached only through
            ' the StockItem type. It is stored as a string column.
            Return CStr(MyBase.GetColumnValue(myView.colMasterItemGUID))
        End Get
        Set(ByVal value As String)
            SetColumnValue(myView.colMasterItemGUID, value)
        End Set
    End Property

    Public Property IsTraderExcise() As Boolean Implements IStockItem.IsTraderExcise
        Get
            Return CBool(MyBase.GetColumnValue(myView.colIsTraderExcise))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colIsTraderExcise,value)
        End Set
    End Property

    Public Property UseForExciseManufacturing() As Boolean Implements IStockItem.UseForExciseManufacturing
        Get
            Return CBool(MyBase.GetColumnValue(myView.colUseForExciseManufacturing))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colUseForExciseManufacturing, value)
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented even though it implements IStockItem.IsInActive, so it has no column behind
    ''' it and starts False on each new instance.
    ''' </summary>
    Public Property IsInActive() As Boolean Implements IStockItem.IsInActive

    Public Property ShowImage() As Boolean Implements IStockItem.ShowImage
        Get
            ' ItemImage does not check this flag; it builds a thumbnail whenever image bytes
            ' exist.
            Return CBool(MyBase.GetColumnValue(myView.colShowImage))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue(myView.colShowImage, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only and outside IStockItem. Each get decodes the stored bytes again and builds a new
    ''' thumbnail, so a caller that shows the image repeatedly should keep the result.
    ''' </summary>
    Public ReadOnly Property ItemImage() As Bitmap
        Get
            ' This reads the row through Row directly rather than GetColumnValue. Both
            ' DBNull and Nothing mean there is no image. Any other value must be a Byte array,
            ' or the CType below throws.
            If Row(myView.colItemImage) IsNot DBNull.Value AndAlso Row(myView.colItemImage) IsNot Nothing Then
                ' ImageUtility decodes the bytes, and a Nothing result means they did not form an
                ' image.
                Dim imageOrphan As Image = ImageUtility.GetImageFromBinary(CType(Row(myView.colItemImage), Byte()))
                If imageOrphan IsNot Nothing Then
                    ' The thumbnail width is fixed at 145 and the height keeps the aspect ratio;
                    ' for example, a 400 by 300 image gives 300 * 145 / 400 = 108.75 as the height
                    ' argument. The / operator yields a Double, which is converted to
                    ' MakeThumbnail's parameter type.
                    Return ImageUtility.MakeThumbnail(imageOrphan, 145, imageOrphan.Height * 145 / imageOrphan.Width, "RIGHT")
                Else
                    Return Nothing
                End If
            End If
            Return Nothing
        End Get
    End Property

    Public Property Supplier() As ILedger Implements IStockItem.Supplier
        Get
            ' The column value is cast to ILedger, so GetColumnValue must return a ledger entity
            ' or Nothing for it.
            Return CType(MyBase.GetColumnValue(myView.colSupplier), ILedger)
        End Get
        Set(ByVal Value As ILedger)
            SetColumnValue(myView.colSupplier, Value)
        End Set
    End Property

    Public Property SupplierItemName() As String Implements IStockItem.SupplierItemName
        Get
            ' CType to String behaves like CStr here, so Nothing stays Nothing.
            Return CType(MyBase.GetColumnValue(myView.colSupplierItemName), String)
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colSupplierItemName, Value)
        End Set
    End Property

    ''' <summary>
    ''' An auto-implemented property that implements no IStockItem member; its value is held on the
    ''' object only.
    ''' </summary>
    Public Property Keywords() As String

    Public Property UnitForPrinting() As eUnitForPrinting Implements IStockItem.UnitForPrinting
        Get
            ' Cast straight to eUnitForPrinting, with no default for a missing value.
            Return CType(MyBase.GetColumnValue(myView.colUnitForPrinting), eUnitForPrinting)
        End Get
        Set(ByVal Value As eUnitForPrinting)
            SetColumnValue(myView.colUnitForPrinting, Value)
        End Set
    End Property

    Public Property TypeOfItem() As ITypeOfItem Implements IStockItem.TypeOfItem
        Get
            Return CType(MyBase.GetColumnValue(myView.colTypeOfItem), ITypeOfItem)
        End Get
        Set(ByVal Value As ITypeOfItem)
            SetColumnValue(myView.colTypeOfItem, Value)
        End Set
    End Property

#Region "Excise Manufacturing"
    Public Property ExciseMfgAbetment() As Decimal Implements IStockItem.ExciseMfgAbetment
        Get
            ' Abetment is the only excise manufacturing value keyed by a STOCKITEM_ constant; the
            ' other excise manufacturing values use myView columns.
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(STOCKITEM_EXCISEMFGABETMENT), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(STOCKITEM_EXCISEMFGABETMENT, Value)
        End Set
    End Property

    Public Property ExciseMfgAvgContentPerPkg() As Decimal Implements IStockItem.ExciseMfgAvgContentPerPkg
        Get
            Return CheckDefaultValue(CType(MyBase.GetColumnValue(myView.colExciseMfgAvgContentPerPkg), Decimal), 0)
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue(myView.colExciseMfgAvgContentPerPkg, Value)
        End Set
    End Property

    Public Property ExciseMfgChapterSubHeading() As String Implements IStockItem.ExciseMfgChapterSubHeading
        Get
            Return CType(MyBase.GetColumnValue(myView.colExciseMfgChapterSubHeading), String)
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colExciseMfgChapterSubHeading, Value)
        End Set
    End Property

    Public Property ExciseMfgIdentificationMark() As String Implements IStockItem.ExciseMfgIdentificationMark
        Get
            Return CType(MyBase.GetColumnValue(myView.colExciseMfgIdentificationMark), String)
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colExciseMfgIdentificationMark, Value)
        End Set
    End Property

    Public Property ExciseMfgItemName() As String Implements IStockItem.ExciseMfgItemName
        Get
            Return CType(MyBase.GetColumnValue(myView.colExciseMfgItemName), String)
        End Get
        Set(ByVal Value As String)
            SetColumnValue(myView.colExciseMfgItemName, Value)
        End Set
    End Property
#End Region

#Region " Protected Functions(Overriding) "

    Protected Overrides Sub SetDefault()

    End Sub
#End Region

#Region " Private Functions "

    ''' <summary>
    ''' These are the sequences of checks to be done before validating the item for the save or delete operation.
    ''' </summary>
    ''' <returns>True if the item is validated successfully</returns>
    Private Function InternalIsValid() As Boolean

    End Function

    <Obsolete()> Private Sub CheckDuplicateSerialNumber()
    End Sub

    ''' <summary>
    ''' Checks that there should be no transaction that has been entered in dates prior to the first date existing
    ''' </summary>
    Private Function CheckFirstDateExists() As Boolean

    End Function

    ''' <summary>
    ''' Performs actions before the item has been saved.
    ''' </summary>
    Private Function InternalSave() As Boolean

    End Function

    ''' <summary>
    ''' Checks we do not replace pack with any pack
    ''' </summary>
    Private Sub ValidateUnitForPrinting()
    End Sub
    Private Sub SetKeyWords(ByVal mRecID As Integer)
    End Sub

    Private Sub ResetQtyOfStockValuation()
    End Sub

    Private Sub MarkForRecalculationOfStockValuationDetails()
    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Check if the UnitOfMeasure exists with BaseUnit,AdditionalUnit and substituteunit for item
    ''' <i>Called with UnitOfMeasure Ids</i>
    ''' </summary>
    ''' <param name="UnitID">ID of UnitOfMeasure to be found</param>
    ''' <returns>boolean </returns>
    Public Function Contains(ByVal UnitID As UnitOfMeasure) As Boolean

    End Function

    ''' <summary>
    ''' Is called by the IMaster.Save to check if the Item is valid
    ''' </summary>
    ''' <returns>boolean : Sets the value for the IsValid Property of the Item</returns>
    Public Overrides Function IsValid() As Boolean

    End Function

    ''' <summary>
    ''' Deletes the item after setting its State to marked for Deletion
    ''' </summary>
    Public Overrides Sub Delete()
        ' Deletes by key through the base command helper; unlike Save, it touches none of the
        ' child lists.
        ExecuteIDCommand(CommandOperation.DeleteByKey)
    End Sub
    ''' <summary>
    ''' Saves the item
    ''' </summary>
    Public Overrides Sub Save()
        ' Writes the item's own row through the owning view before any child is saved, so the
        ' children below are stored under the item's PrimaryKey.
        m_view.UpdateBaseView(Me)
        ' The opening batches (and their serial numbers), default ledgers, standard rates and components taken on the screen are written under the item.
        For Each view As BaseView In New BaseView() {CType(mBatchAllocations, BaseView), CType(mDefaultLedgerList, BaseView), mStandardRates, CType(mComponentList, BaseView)}
            ' A list whose property was never read is still Nothing and is skipped, so only the
            ' lists opened on this instance are saved. mStandardRates is also Nothing after
            ' deserialization until StandardRates is read again.
            If view Is Nothing Then Continue For
            ' An empty filter and sort with CurrentRows Or Deleted selects every unchanged, added,
            ' modified and deleted row, so deletions reach each child's Save as well. For a list
            ' with one unchanged row, one added row and one deleted row, all three are passed.
            For Each row As DataRow In view.DataTable.Select("", "", DataViewRowState.CurrentRows Or DataViewRowState.Deleted)
                ' Each entity must derive from BaseChildEntity, or the cast throws. The item's
                ' PrimaryKey is handed to each child as its parent key.
                CType(view.GetEntity(row), BaseChildEntity).Save(PrimaryKey)
            Next
        Next
    End Sub


    ''' <summary>
    ''' Saves the item as a new Item in the database with the name specified. 
    ''' </summary>
    ''' <param name="newName">the name of the new item</param>
    Public Sub SaveAs(ByVal newName As String) Implements IStockItem.SaveAs

    End Sub

    ''' <summary>
    ''' Passes the generated SQL View for the StockItem to the Framework 
    ''' </summary>
    ''' <returns>An instance of StockItemView object</returns>
    Protected Overrides Function GetView() As IBaseView
        ' Creates the view on first call and keeps it in m_view, which myView and the View
        ' properties then read.
        If m_view Is Nothing Then m_view = New StockItemView
        Return m_view
    End Function


    ''' <summary>
    ''' Gets the XMl for the current StockItem record with LoadFromTable option selected
    ''' </summary>
    ''' <returns>the XML in string format</returns>
    Public Overrides Function GetXML() As String

    End Function


    ''' <summary>
    ''' Loads the supplied XML to the current The StockItem object
    ''' </summary>
    ''' <param name="Xml">XML to be loaded to the object</param>
    ''' <returns>True if the transfer is successful</returns>
    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean


    End Function

#End Region

#Region "codeadded for autotracker"




#Region "AliasStockItem"
    ''' <summary>
    ''' Factory Method for Creating the new AliasStockItem row
    ''' </summary>
    ''' <returns>IAliasStockItem instance</returns>
    Public Function CreateAliasRow() As IAliasStockItem _
    Implements IStockItem.CreateAliasRow
    End Function
    Private mAliasList As IAliasStockItemView
    '<CreateAliasStockItemView>
    ''' <summary>
    ''' Gets the Alias for the Stock Item.
    ''' </summary>
    <DescriptionAttribute("StockItemAlias")> Public ReadOnly Property [Alias]() As IAliasStockItemView _
   Implements IStockItem.[Alias]
        Get
        End Get
    End Property
#End Region

#Region "AlisaStockItemPriceName"
    Public Function CreateAliasStockItemPartNumberRow() As IAliasStockItemPartNumber _
   Implements IStockItem.CreateAliasStockItemPartNumberRow
    End Function
    Private mAliasStockItemPartNumberList As IAliasStockItemPartNumberView
    ''' <summary>
    ''' Gets the part number aliases for the Stock Item.
    ''' </summary>
    <DescriptionAttribute("StockItemAlias")> Public ReadOnly Property AliasStockItemPartNumber() As IAliasStockItemPartNumberView _
    Implements IStockItem.AliasStockItemPartNumber
        Get
        End Get
    End Property
#End Region

#Region "ValueList"

    Public Function CreateValueListRow() As IStockItemValueList _
   Implements IStockItem.CreateValueListRow
    End Function
    Private mValueList As IStockItemValueListView
    '<CreateStockItemValueListView>
    ''' <summary>
    ''' Gets the list of values for the Stock Item.
    ''' </summary>
    <DescriptionAttribute("StockItemValueList")> _
    Public ReadOnly Property ValueList() As IStockItemValueListView _
    Implements IStockItem.ValueList
        Get

        End Get
    End Property
#End Region

#Region "DefaultLedgers"
    ''' <summary>
    ''' Factory Method for Creating the new DefaultLedgerList row
    ''' </summary>
    ''' <returns>IStockItemDefaultLedgerList instance</returns>
    Public Function CreateDefaultLedgerListRow() As IStockItemDefaultLedgerList Implements IStockItem.CreateDefaultLedgerListRow
        ' Reading DefaultLedgerList makes sure the list exists. The cast requires the concrete
        ' StockItemDefaultLedgerListView that the property creates.
        Dim view As StockItemDefaultLedgerListView = CType(DefaultLedgerList, StockItemDefaultLedgerListView)
        Dim row As New StockItemDefaultLedgerList(view, view.CreateRow())
        ' A new row takes the table's defaults (its ledger not taken from the item, no tax classification).
        row("LEDGER_FROM_ITEM") = False
        row("TAX_CLASSIFICATION") = 0
        ' The row joins the view only after both fields are set. It stays in the view even if the
        ' caller drops the returned entity, so the next Save writes it.
        view.AddRow(row.Row)
        Return row
    End Function
    Private mDefaultLedgerList As IStockItemDefaultLedgerListView
    '<CreateStockItemDefaultLedgersView>
    ''' <summary>
    ''' Gets the list of default ledgers of the StockItem
    ''' </summary>
    <DescriptionAttribute("StockItemDefaultLedgerList")> _
    Public ReadOnly Property DefaultLedgerList() As IStockItemDefaultLedgerListView Implements IStockItem.DefaultLedgerList
        Get
            ' Built once with this item as owner and kept for the item's lifetime, so later reads
            ' return the same view together with any rows still waiting to be saved.
            If mDefaultLedgerList Is Nothing Then mDefaultLedgerList = New StockItemDefaultLedgerListView(Me)
            Return mDefaultLedgerList
        End Get
    End Property
#End Region

#Region "StandardRates"
    ''' <summary>
    ''' NonSerialized, so after deserialization this field is Nothing until StandardRates is read
    ''' again, and Save skips it until then.
    ''' </summary>
    <NonSerialized()> Private mStandardRates As ItemStandardRateView
    ''' <summary>The item's standard cost and selling price (frmStandardRate), as the vouchers read them.</summary>
    Public ReadOnly Property StandardRates() As ItemStandardRateView
        Get
            ' Created on first read with this item as owner, then reused; Save picks it up only
            ' once it exists.
            If mStandardRates Is Nothing Then mStandardRates = New ItemStandardRateView(Me)
            Return mStandardRates
        End Get
    End Property
#End Region

#Region "Components"
    ''' <summary>
    ''' Factory Method for Creating the new ComponentList row
    ''' </summary>
    ''' <returns>IStockItemComponentList instance</returns>
    Public Function CreateComponentListRow() As IStockItemComponentList Implements IStockItem.CreateComponentListRow
        ' Follows the same pattern as the ledger factory but presets no columns; the new row is
        ' added to the view at once with whatever defaults the table gives.
        Dim view As StockItemComponentListView = CType(ComponentList, StockItemComponentListView)
        Dim row As New StockItemComponentList(view, view.CreateRow())
        view.AddRow(row.Row)
        Return row
    End Function
    Private mComponentList As IStockItemComponentListView
    '<CreateStockItemComponentView>
    ''' <summary>
    ''' Gets the list of components included in Pack
    ''' </summary>
    <DescriptionAttribute("StockItemComponentList")> Public ReadOnly Property ComponentList() As IStockItemComponentListView Implements IStockItem.ComponentList
        Get
            ' Created on first read with this item as owner and cached; CreateComponentListRow and
            ' Save both work on this same instance.
            If mComponentList Is Nothing Then mComponentList = New StockItemComponentListView(Me)
            Return mComponentList
        End Get
    End Property
#End Region

#Region "Batch"
    ''' <summary>
    ''' Factory Method for Creating the new BatchAllocations row
    ''' </summary>
    ''' <returns>IStockItemBatchAllocation instance</returns>
    Public Function CreateBatchAllocationsRow() As IStockItemBatchAllocation Implements IStockItem.CreateBatchAllocationsRow
        ' Reading BatchAllocations creates the list if needed. Each call adds one row, and Save
        ' writes that row along with the other batch allocations.
        Dim view As StockItemBatchAllocationView = CType(BatchAllocations, StockItemBatchAllocationView)
        Dim ba As New StockItemBatchAllocation(view, view.CreateRow())
        view.AddRow(ba.Row)
        Return ba
    End Function
    Private mBatchAllocations As IStockItemBatchAllocationView
    '<CreateStockItemBatchView>
    ''' <summary>
    ''' Gets the batch allocations defined for the item
    ''' </summary>
    <DescriptionAttribute("StockItemBatchAllocation")> Public ReadOnly Property BatchAllocations() As IStockItemBatchAllocationView Implements IStockItem.BatchAllocations
        Get
            ' Created on first read with this item as owner and cached; Save includes it only
            ' after this point.
            If mBatchAllocations Is Nothing Then mBatchAllocations = New StockItemBatchAllocationView(Me)
            Return mBatchAllocations
        End Get
    End Property
#End Region


    ''' <summary>
    ''' Checks the Security permissions for saving the item.
    ''' Popups up a message in case the user does not have adequate permissions.
    ''' </summary>
    Private Sub HasPermissionToSave()

    End Sub

    ''' <summary>
    ''' Checks the Security permissions for deleting the item.
    ''' Popups up a message in case the user does not have adequate permissions.
    ''' </summary>
    Private Sub HasPermissionToDelete()

    End Sub

    ''' <summary>
    ''' Convert the string Entry to the Decimal Value
    ''' </summary>
    ''' <param name="sOpBal">The string to be converted</param>
    ''' <returns>convertedvalue as Decimal</returns>
    Public Function GetOpeningBalance(ByVal sOpBal As String) As Decimal

    End Function

    ''' <summary>
    ''' Converts the supplied units to base units for the item based on the conversion rate
    ''' </summary>
    ''' <param name="unitID">The Unit to be converted</param>
    ''' <returns>the base unit</returns>
    Private Function ConvertUnitsToBaseUnits(ByVal unitID As Integer) As Decimal
    End Function

    Private Function ConvertUnitsToBaseUnits(ByVal stdUnit As String, ByVal BaseUnits As String, ByVal AddlUnits As String, ByVal Conversion As Decimal, ByVal Denominator As Decimal) As Decimal

    End Function

#Region "StockItemPriceList"

    '</CreateStockItemPriceListView>
    ''' <summary>
    ''' Factory Method for Creating the new StockItemPriceList row
    ''' </summary>
    ''' <returns>IStockItemPriceList instance</returns>
    Public Function CreateStockItemPriceListRow() As IStockItemPriceList _
    Implements IStockItem.CreateStockItemPriceListRow
    End Function
    '<CreateStockItemPriceListView>
    <DescriptionAttribute("StockItemPriceList")> _
    Public ReadOnly Property PriceList() As IStockItemPriceListView Implements IStockItem.PriceList
        Get

        End Get
    End Property

#End Region

#Region "TraderExciseDetails"
    Public Function CreateTraderExciseDetailsRow() As IStockItemTraderExciseDetail _
   Implements IStockItem.CreateTraderExciseDetailsRow
        ' The row comes from NewRow on the trader excise details view's table.
        Dim details As StockItemTraderExciseDetailView = CType(TraderExciseDetails, StockItemTraderExciseDetailView)
        ' Unlike the other factories here, this one does not add the row to the view, so the row
        ' stays detached until the caller adds it. The trader excise view is also absent from
        ' Save's list of views.
        Return New StockItemTraderExciseDetail(details, details.CreateRow())
    End Function
    Private mTraderExciseDetail As IStockItemTraderExciseDetailView
    <DescriptionAttribute("StockItemTraderExciseDetails")> _
    Public ReadOnly Property TraderExciseDetails() As IStockItemTraderExciseDetailView _
    Implements IStockItem.TraderExciseDetails
        Get
            ' Created on first read with this item as owner and cached for the item's lifetime.
            If mTraderExciseDetail Is Nothing Then mTraderExciseDetail = New StockItemTraderExciseDetailView(Me)
            Return mTraderExciseDetail
        End Get
    End Property
#End Region

#Region "ExciseManufacturingDetails"
    Public Function CreateExciseManufacturingDetail() As IStockItemExciseManufacturingDetail _
   Implements IStockItem.CreateExciseManufacturingDetail
    End Function
    Private mExciseManufacturingDetail As IStockItemExciseManufacturingDetailView
    <DescriptionAttribute("StockItemExciseManufacturingDetail")> _
    Public ReadOnly Property ExciseManufacturingDetails() As IStockItemExciseManufacturingDetailView _
    Implements IStockItem.ExciseManufacturingDetails
        Get
        End Get
    End Property
#End Region

#Region "AdditionalCostOfManufacture"
    Public Function CreateAdditionalCostOfManufacture() As IAdditionalCostOfManufacture _
    Implements IStockItem.CreateAdditionalCostOfManufacture
    End Function
    Private mAdditionalCostOfManufacture As IAdditionalCostOfManufactureView
    <DescriptionAttribute("AdditionalCostOfManufacture")> _
   Public ReadOnly Property AdditionalCostOfManufacture() As IAdditionalCostOfManufactureView _
   Implements IStockItem.AdditionalCostOfManufacture
        Get
        End Get
    End Property
#End Region

#Region "Substitute"
    Public Function CreateSubstitute() As IStockItemSubstitute _
    Implements IStockItem.CreateSubstitute
    End Function
    Private mSubstitute As IStockItemSubstituteView
    <DescriptionAttribute("Substitute")> _
   Public ReadOnly Property Substitute() As IStockItemSubstituteView _
   Implements IStockItem.Substitute
        Get
        End Get
    End Property
#End Region

#Region "Attachment"
    ''' <summary>
    ''' Factory Method for creating the new Attachment row
    ''' </summary>
    Public Function CreateAttachment() As IAttachment Implements IStockItem.CreateAttachment

    End Function

    Private mAttachment As IAttachmentView
    ''' <summary>
    ''' Creates a new View for the attachment object
    ''' </summary>
    <DescriptionAttribute("Attachment ")> Public ReadOnly Property Attachment() As IAttachmentView Implements IStockItem.Attachment
        Get

        End Get
    End Property




    Private mAttributeDetail As IStockItemAttributeDetailView


    <DescriptionAttribute("StockItemAttributes")> _
    Public ReadOnly Property AttributeDetail() As IStockItemAttributeDetailView Implements IStockItem.AttributeDetail
        Get
        End Get
    End Property

#End Region

#Region "AttributeDetails"
    Public Function CreateAttributeDetailRow() As IStockItemAttributeDetail Implements IStockItem.CreateAttributeDetailRow

    End Function
#End Region


#End Region

#Region " IDisposable Members "
    ''' <summary>
    ''' The managed clean-up runs only when disposing is True and IsDisposed is still False; the
    ''' base Dispose is called in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called. 
        If Not Me.IsDisposed Then
            ' If this is a call to Dispose, 
            ' dispose all managed resources.

            ' Release shared resources.  
            If (disposing) Then

                ' Of the cached child views, this method disposes and clears only the value list.
                If mValueList IsNot Nothing Then
                    mValueList.Dispose()
                    mValueList = Nothing
                End If

            End If

            ' Note that this is not thread safe.
        End If
        ' Runs on every call, including when IsDisposed is already True, so the base Dispose is
        ' reached on repeat calls too.
        MyBase.Dispose(disposing)

    End Sub
#End Region

#Region " Units and attachments the item screens read "
    ''' <summary>The decimal places of the base unit (0 without one).</summary>
    Public ReadOnly Property BaseUnitDecimalPlaces() As Integer Implements IStockItem.BaseUnitDecimalPlaces
        Get
            ' A missing base unit gives 0 decimal places. BaseUnitOfMeasure is read twice, so the
            ' column is fetched twice.
            If BaseUnitOfMeasure Is Nothing Then Return 0
            Return BaseUnitOfMeasure.DecimalPlaces
        End Get
    End Property

    ''' <summary>True when the item has an additional unit of measure.</summary>
    Public Function HasAdditionalUnit() As Boolean Implements IStockItem.HasAdditionalUnit
        ' True for any unit entity that is not Nothing, whichever unit it is.
        Return AdditionalUnitOfMeasure IsNot Nothing
    End Function

    ''' <summary>
    ''' Copies the entities of the Attachment view by index, from 0 to Count - 1, into a new
    ''' AttachmentCollection. Adding to or removing from the returned list does not change the view,
    ''' an empty view gives an empty list, and each entity must be an Attachment or the cast throws.
    ''' </summary>
    Public Function GetAttachments() As IList Implements IStockItem.GetAttachments
        Dim list As New AttachmentCollection
        For i As Integer = 0 To Attachment.Count - 1
            list.Add(CType(Attachment.GetEntity(i), Attachment))
        Next
        Return list
    End Function
#End Region

End Class
