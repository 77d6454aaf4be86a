Imports System
Imports System.Data
Imports BELMEVEL.DAL
Imports BELMEVEL.Common
Imports BELMEVEL.Common.DataSetBuilder
Imports log4net.ApplicationLog


#Region "StockItemSubstituteView Class"
<Serializable()> _
Public Class StockItemSubstituteView
    Inherits BaseChildView
    Implements IStockItemSubstituteView

#Region "Constructor"

    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As StockItem)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region "IStockItemSubstituteView"
    '''<summary>
    ''' Returns the fieldname in the database for the OwnerEntityRef column
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return Nothing
        End Get
    End Property
#End Region

#Region "Protected Methods"
    ''' <summary>
    ''' Returns the entity corresponding to the DataRow passed.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the view query used to load the substitutes.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return Nothing
    End Function

    Public Overrides Sub Delete()
    End Sub
#End Region

End Class
#End Region

#Region "StockItemTraderExciseDetail Class"
<Serializable()> _
Public Class StockItemTraderExciseDetail
    Inherits BaseChildEntity
    Implements IStockItemTraderExciseDetail

#Region "Constructors"

    Public Sub New(ByVal _view As StockItemTraderExciseDetailView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal _view As StockItemTraderExciseDetailView)
        MyBase.New(Nothing)
    End Sub
#End Region

#Region "Implements Properties"
    ''' <summary>Property to get the reference of the ParentView</summary>
    Public ReadOnly Property View() As IStockItemTraderExciseDetailView Implements IStockItemTraderExciseDetail.View
        Get
            Return Nothing
        End Get
    End Property

    Public Property TypeOfDuty() As IExciseTypeOfDuty Implements IStockItemTraderExciseDetail.TypeOfDuty
        Get
            Return Nothing
        End Get
        Set(ByVal Value As IExciseTypeOfDuty)
        End Set
    End Property

    Public Property RateOfDuty() As Decimal Implements IStockItemTraderExciseDetail.RateOfDuty
        Get
            Return 0
        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property

    Public Property MethodOfCalculation() As eMethodOfExciseCalculation Implements IStockItemTraderExciseDetail.MethodOfCalculation
        Get
            Return Nothing
        End Get
        Set(ByVal Value As eMethodOfExciseCalculation)
        End Set
    End Property
#End Region

#Region "Public Methods"

    Public Function Contains(ByVal ID As Integer) As Boolean Implements IStockItemTraderExciseDetail.Contains
        Return False
    End Function

    Public Overrides Sub Save(ByVal ID As Integer)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return False
    End Function

#End Region

#Region "Private Methods"

    Private Function InternalIsValid() As Boolean
        Return False
    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Return False
    End Function

#End Region

#Region "Protected Methods"
    Protected Overrides Function GetView() As IBaseView
        Return Nothing
    End Function

    Public Overrides Function GetXML() As String
        Return Nothing
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub
#End Region

End Class
#End Region

#Region "StockItemTraderExciseDetailView Class"
<Serializable()> _
Public Class StockItemTraderExciseDetailView
    Inherits BaseChildView
    Implements IStockItemTraderExciseDetailView

#Region "Constructor"

    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As StockItem)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region "IStockItemTraderExciseDetailView"
    '''<summary>
    ''' Returns the fieldname in the database for the OwnerEntityRef column
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return Nothing
        End Get
    End Property
#End Region

#Region "Protected Methods"
    ''' <summary>
    ''' Returns the entity corresponding to the DataRow passed.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return Nothing
    End Function

    Public Overrides Sub Delete()
    End Sub

    ''' <summary>
    ''' Returns the view query used to load the excise details.
    ''' </summary>
    Protected Overrides Function GetViewQuery() As String
        Return Nothing
    End Function
#End Region

End Class
#End Region

#Region "StockItemValueList Class"
<Serializable()> _
Public Class StockItemValueList
    Inherits BaseChildEntity
    Implements IStockItemValueList
    Private Shared ReadOnly logger As log4net.ILog = log4net.LogManager.GetLogger(GetType(StockItemValueList))
#Region "Member Variables"

#End Region

#Region "instance variable to store the parent valuelistview"
    ''' <summary>
    ''' Typed reference to the parent view. It backs View, GetView and the owner lookup in Save,
    ''' so an entity built without a view has no owner.
    ''' </summary>
    Private m_view As StockItemValueListView
#End Region

#Region "Constructors"


    ''' <summary>Constructor which takes StockItemValueListView and DataRow object as its parameters.</summary>
    Public Sub New(ByVal _view As StockItemValueListView, ByVal row As DataRow)
        ' The base constructor takes the row before the typed reference is stored, so field
        ' reads go through the base row and not through m_view.
        MyBase.New(_view, row)
        m_view = _view
    End Sub


    ''' <summary>Constructor</summary>
    Public Sub New(ByVal _view As StockItemValueListView)
        MyBase.New(_view)
        m_view = _view
    End Sub
#End Region

#Region "IStockItemValueList"

#Region "Implements Properties"
    ''' <summary>Property to get the reference of the ParentView</summary>
    ''' <value></value>
    ''' <returns></returns>
    Public ReadOnly Property View() As IStockItemValueListView Implements IStockItemValueList.View
        Get
            Return m_view
        End Get
    End Property


    ''' <summary>Property which indicates if the value in ValueListView is a Purchase</summary>
    ''' <value></value>
    ''' <returns></returns>

    Public Property Purchase() As Boolean Implements IStockItemValueList.Purchase
        Get
            ' Stored under the "Purchase" field. Save writes it to its own column, which lets
            ' one table hold both purchase and sales rates.
            Return Me.GetFieldValue("Purchase")
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue("Purchase", Value)
        End Set
    End Property
    ''' <summary>Property of stockitem valuelist which indicates the date on which the value is applicableFrom</summary>
    ''' <value></value>
    ''' <returns></returns>

    Public Property OnDate() As Date Implements IStockItemValueList.OnDate
        Get
            Return Me.GetFieldValue("OnDate")
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue("OnDate", Value)
        End Set
    End Property

    ''' <summary>Property to return the StockItemrate</summary>
    ''' <value></value>
    ''' <returns></returns>

    Public Property Rate() As Decimal Implements IStockItemValueList.Rate
        Get
            ' The field can arrive as a string, as a Decimal or as null, so each case is
            ' handled separately.
            Dim ratevalue As Object = Me.GetFieldValue("Rate")

            ' Strings are trimmed before parsing. For example, " 12.50 " gives 12.50, while a
            ' string that does not parse as a Decimal falls through and gives 0.
            If TypeOf ratevalue Is String Then
                ratevalue = CType(ratevalue, String).Trim
                If Decimal.TryParse(CStr(ratevalue), New Decimal) Then
                    Return Decimal.Parse(ratevalue)
                End If
            ElseIf (ratevalue IsNot Nothing AndAlso Not IsDBNull(ratevalue)) Then
                ' Any other value that is not null is cast directly. A non-numeric value here
                ' throws an InvalidCastException.
                Return CType(ratevalue, Decimal)
            End If
            ' Null and unparseable values both read as 0, so callers cannot tell an unset rate
            ' from a zero rate.
            Return 0
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue("Rate", Value)
        End Set
    End Property

    ''' <summary>Property to set the Unit Type</summary>
    ''' <value></value>
    ''' <returns></returns>

    Public Property UnitType() As IUnitOfMeasure
        Get

            ' The unit of measure is loaded on demand through the "UnitType" field, not read
            ' straight from the row.
            Return CType(Me.GetOnDemandFieldValue("UnitType", GetType(IUnitOfMeasure)), IUnitOfMeasure)

        End Get
        Set(ByVal Value As IUnitOfMeasure)


        End Set
    End Property
#End Region

#Region "Public Methods"

    ''' <summary>Function to Save the ValueList into the Database.</summary>
    ''' <param name="Id">key Id used in the Table</param>
    ''' <prog></prog>

    Public Overrides Sub Save(ByVal id As Integer)
        ' Validation runs before anything is written. On failure, the exception carries this
        ' entity's error messages.
        If Not IsValid() Then
            Throw Me.Exception
        End If
        ' The base save runs before the row is written, so its work comes first.
        MyBase.Save(id)
        ' Requires m_view and its OwnerEntity to be set. An entity built without a view fails
        ' here, before any insert.
        logger.Debug(" Saving Stock Item Value List for stock item " & m_view.OwnerEntity.PrimaryKey)
        ' The id passed in becomes the owner column. It must be the owning stock item's ID,
        ' because the view matches rows on this same column.
        SetColumnValue(PPEmployee2Const.OWNERID, id)
        SetColumnValue(PPStockitemValueList2Const.ONDATE, Me.OnDate)
        ' Rate has already been normalised by its getter, so an unset or unparseable rate is
        ' inserted as 0, not null.
        SetColumnValue(PPStockitemValueList2Const.RATE, CType(Me.Rate, Object))
        SetColumnValue(PPStockitemValueList2Const.PURCHASE, Me.Purchase)
        ' Each row is stamped with the current company's ID, which keeps value lists separate
        ' per company.
        SetColumnValue(PPEmployee2Const.COMPANYID, Singleton.BELMEVELInstance.Company.Key)

        ' The view writes the row: a new entry is inserted, a loaded one updated.
        m_view.UpdateBaseView(Me)
        logger.Debug(" Stock Item Value List Saved on date " & Me.OnDate)

    End Sub


    ''' <summary>Function validating the ValueList.</summary>
    ''' <returns>Boolean</returns>

    Public Overrides Function IsValid() As Boolean Implements IStockItemValueList.IsValid
        If MyBase.IsValid() Then
            Return True
        End If
        Return True
    End Function

    ''' <summary>Function to check whether a particular date's valuelist exists or not for a stockitem</summary>
    ''' <returns>boolean</returns>
    ''' <prog></prog>

    Public Function Contains(ByVal applicableFrom As Date) As Boolean Implements IStockItemValueList.Contains
        ' A fresh view over the owner's rows is built on each call instead of using m_view.
        ' The owner must be a StockItem, or CType throws an InvalidCastException.
        Dim m_stockitemvalueObj As New StockItemValueListView(CType(m_view.Owner, StockItem))
        For Each rowView As DataRowView In m_stockitemvalueObj.DataView
            Dim onDateValue As Object = rowView(PPStockitemValueList2Const.ONDATE)
            ' Null dates are skipped. The comparison is on the full Date value, so midnight
            ' and 10:30 on the same day do not match.
            If Not IsDBNull(onDateValue) AndAlso CDate(onDateValue) = applicableFrom Then
                Return True
            End If
        Next
        Return False
    End Function

#End Region

#End Region

#Region "Private Methods"

    ''' <summary>Function to save the valuelist.</summary>
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
    End Function

    ''' <summary>Function to validate the valuelist.</summary>
    ''' <returns>Boolean</returns>

    Private Function InternalIsValid(ByVal ParentStockItem As IBaseEntity) As Boolean

    End Function

    Private Function ConvertUnitsToBaseUnits(ByVal stdUnit As String, ByVal BaseUnits As String, ByVal AddlUnits As String, ByVal Conversion As Decimal, ByVal Denominator As Decimal) As Decimal
    End Function

    ''' <summary>Function to convert the Units entered in terms of addlUnits to its equivalent units in terms of BaseUnits.</summary>
    ''' <param name="unitID"></param>
    ''' <returns>Decimal</returns>
    ''' <remarks></remarks>
    Private Function ConvertUnitsToBaseUnits(ByVal unitID As Integer) As Decimal

    End Function
#End Region

#Region "Protected Methods"
    Protected Overrides Function GetView() As IBaseView
        Return m_view
    End Function

    Public Overrides Function GetXML() As String
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        'nothing to dispose
    End Sub

#End Region

End Class

#End Region

#Region "StockItemValueListView Class"
<Serializable()> _
Public Class StockItemValueListView
    Inherits BaseChildView
    Implements IStockItemValueListView

#Region "Constructor"

    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        ' Binds the view to the value list table, with the owner as the parent whose rows it
        ' holds. "Addn" is passed through unchanged.
        MyBase.New(CType(owner, BaseEntity), PPStockitemValueList2Const.sqlTable, "Addn")
    End Sub

    Public Sub New(ByVal owner As StockItem)
        MyBase.New(CType(owner, BaseEntity), PPStockitemValueList2Const.sqlTable, "Addn")
    End Sub

    Public Sub New()
        ' Creates a view with no owner. Entities created from it cannot run Save, because Save
        ' reads the owner's ID.
        MyBase.New(Nothing, PPStockitemValueList2Const.sqlTable, "Addn") 'call the parent empty contruct
    End Sub

#End Region

#Region "IStockItemValueListView"
    '''<summary>
    ''' Returns the fieldname in the database for the OwnerEntityRef column
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' Must match the column Save writes the owner ID into, or saved rows would not be
            ' found under their owner.
            Return PPEmployee2Const.OWNERID
        End Get
    End Property
#End Region


#Region "Protected Methods"
    ''' <summary>
    ''' Returns the entity corresponding to the DataRow passed.
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Every row becomes a new entity parented to this view, so its Save and View resolve
        ' to this view's owner.
        Dim valueList As New StockItemValueList(Me, row)
        Return valueList

    End Function


    ''' <summary>
    ''' Function overrides the base function to provide a way to delete all value list rows of this view.
    ''' </summary>

    Public Overrides Sub Delete()
        ' Removes the value list rows through the base implementation, with nothing specific
        ' to value lists added.
        MyBase.Delete()
    End Sub

#End Region

End Class
#End Region

#Region "StockItemView Class"
<Serializable()> _
Public Class StockItemView
    Inherits BaseMasterView
    Implements IStockItemView
    ' Column (and child table) names of the stock item row that StockItem reads and writes.
    Public Const TableStockItemTraderExciseDetails As String = "StockItemTraderExciseDetails"
    Public Const colAllowCommission As String = "AllowCommission"
    Public Const colBarCodeType As String = "BarCodeType"
    Public Const colBin As String = "Bin"
    Public Const colBrand As String = "Brand"
    Public Const colCalcPriceKit As String = "CalcPriceKit"
    Public Const colCommFixedAllowed As String = "CommFixedAllowed"
    Public Const colCommMaxAllowed As String = "CommMaxAllowed"
    Public Const colCommSaleAllowed As String = "CommSaleAllowed"
    Public Const colExciseMfgAvgContentPerPkg As String = "ExciseMfgAvgContentPerPkg"
    Public Const colExciseMfgChapterSubHeading As String = "ExciseMfgChapterSubHeading"
    Public Const colExciseMfgIdentificationMark As String = "ExciseMfgIdentificationMark"
    Public Const colExciseMfgItemName As String = "ExciseMfgItemName"
    Public Const colExpiryDateFormat As String = "ExpiryDateFormat"
    Public Const colGrossWeight As String = "GrossWeight"
    Public Const colHSNCode As String = "HSNCode"
    Public Const colHasSubstituteItem As String = "HasSubstituteItem"
    Public Const colHasWarrantyPeriod As String = "HasWarrantyPeriod"
    Public Const colHeight As String = "Height"
    Public Const colIsCostCentresOn As String = "IsCostCentresOn"
    Public Const colIsItemKit As String = "IsItemKit"
    Public Const colIsNonReturnable As String = "IsNonReturnable"
    Public Const colIsTraderExcise As String = "IsTraderExcise"
    Public Const colItemImage As String = "ItemImage"
    Public Const colLength As String = "Length"
    Public Const colManufacturer As String = "Manufacturer"
    Public Const colMasterItemGUID As String = "MasterItemGUID"
    Public Const colMinOrdPeriodLength As String = "MinOrdPeriodLength"
    Public Const colMinOrderAsHigher As String = "MinOrderAsHigher"
    Public Const colMinOrderBase As String = "MinOrderBase"
    Public Const colMinOrderPeriod As String = "MinOrderPeriod"
    Public Const colMinOrderRoundLimit As String = "MinOrderRoundLimit"
    Public Const colMinOrderRoundType As String = "MinOrderRoundType"
    Public Const colModel As String = "Model"
    Public Const colNetWeight As String = "NetWeight"
    Public Const colNoDiscount As String = "NoDiscount"
    Public Const colPrintItemKitDetailsSeparately As String = "PrintItemKitDetailsSeparately"
    Public Const colReOrdPeriod As String = "ReOrdPeriod"
    Public Const colReOrdPeriodLength As String = "ReOrdPeriodLength"
    Public Const colReOrderAsHigher As String = "ReOrderAsHigher"
    Public Const colReOrderBase As String = "ReOrderBase"
    Public Const colReOrderRoundLimit As String = "ReOrderRoundLimit"
    Public Const colReOrderRoundType As String = "ReOrderRoundType"
    Public Const colShowImage As String = "ShowImage"
    Public Const colSupplier As String = "Supplier"
    Public Const colSupplierItemName As String = "SupplierItemName"
    Public Const colTrackSerialNumbers As String = "TrackSerialNumbers"
    Public Const colTypeOfItem As String = "TypeOfItem"
    Public Const colUnit2 As String = "Unit2"
    Public Const colUnit3 As String = "Unit3"
    Public Const colUnitForHeight As String = "UnitForHeight"
    Public Const colUnitForLength As String = "UnitForLength"
    Public Const colUnitForPrinting As String = "UnitForPrinting"
    Public Const colUnitForWidth As String = "UnitForWidth"
    Public Const colUseForExciseManufacturing As String = "UseForExciseManufacturing"
    Public Const colWidth As String = "Width"


#Region "Constructor"
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("tblStockItem", "ID", bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New("tblStockItem", "ID")
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("tblStockItem", "ID", sFilter)
    End Sub
#End Region

#Region "IStockItemView"

    ''' <summary>
    ''' Creates a new StockItem entity for storage in this view
    ''' </summary>
    Public Function CreateStockItem() As IStockItem Implements IStockItemView.CreateStockItem
        Return New StockItem(Me)
    End Function

    ''' <summary>
    ''' Retrieves a StockItem entity corresponding to the ID of the entity specified.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity Implements IStockItemView.GetByPrimaryKey
        Return BaseGetByPrimaryKey(id)
    End Function

    ''' <summary>
    ''' Retrieves a StockItem entity corresponding to the remoteID specified.
    ''' </summary>
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity Implements IStockItemView.GetByRemoteID
        Return Nothing
    End Function

#End Region

#Region "Protected Functions"
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New StockItem(Me, row)
    End Function
#End Region

#Region "Public Functions"
    Public Function GetXML() As String
        Return Nothing
    End Function
#End Region

End Class
#End Region
