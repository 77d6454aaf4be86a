' Keeps one stock group record in the shared master-entity base, with its column values held in
' the base's data cache and written by ExecuteIDCommand. StockGroupView creates and loads these
' objects. The parent link is found by loading a second StockGroupView and looking up the ParentID
' key. Save wraps the write in a transaction that is committed or rolled back. Delete raises a
' delete event or deletes by key, depending on how the object was loaded.
Option Strict On
Imports System.Xml

Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug
Imports belmevel.Accounting
Imports belmevel.Inventory

#Region "StockGroup Class"
<System.Serializable()> Public Class StockGroup
	Inherits BaseMasterEntity
	Implements IStockGroup

#Region "Private Declarations"
       Private Shared AutoCode As Integer = CONSTANTS.AUTO_INCREMENT_START

#End Region 'Private Declarations

#Region "Constructors"
	''' <summary>
	''' Binds the group to an existing table row; StockGroupView uses this form when it wraps loaded
	''' rows.
	''' </summary>
	Public Sub New(ByVal _view As StockGroupView, ByVal row As DataRow)
		MyBase.New(_view, row)
	End Sub

	Public Sub New(ByVal _view As StockGroupView)
		MyBase.New(_view)
	End Sub

	Public Sub New()
		' Real objects always loaded through views
           MyBase.New(Nothing)
	End Sub
#End Region

#Region "Public Methods & Properties"
	Public Overloads ReadOnly Property View() As IStockGroupView Implements IStockGroup.View
		Get
			Return CType(MyBase.GetView, StockGroupView)
		End Get
	End Property

	Public Overloads ReadOnly Property RemoteID() As String Implements IStockGroup.RemoteID
		Get
			Return MyBase.RemoteID
		End Get
	End Property

	Private Property AlterID() As Integer
		Get
			Return CType(_dataCache.Item(CONSTANTS.cALTERID), Int32)
		End Get
		Set(ByVal Value As Integer)
			_dataCache.Item(CONSTANTS.cALTERID) = Value
		End Set
	End Property

	Private _isAddable As Boolean

	''' <summary>The parent group's key (column ParentID, as the account group table names it).</summary>
	Private Property ParentGroupID() As Integer
		Get
			Return CInt(GetColumnValue("ParentID", 0))
		End Get
		Set(ByVal Value As Integer)
			SetColumnValue("ParentID", Value)
		End Set
	End Property

	''' <summary>
	''' Held only in a private field, not in the data cache, so Save does not write it; SetDefault
	''' sets it to True.
	''' </summary>
	Public Overloads Property IsAddable() As Boolean Implements IStockGroup.IsAddable
		Get
			Return _isAddable
		End Get
		Set(ByVal Value As Boolean)
			_isAddable = Value
		End Set
	End Property

	Public Overloads Property StockGroupName() As String Implements IStockGroup.StockGroupName
		Get
			Return Name
		End Get
		Set(ByVal Value As String)
			Name = Value
		End Set
	End Property

	''' <summary>
	''' The getter builds a new StockGroupView on each call and looks up the parent by the ParentID
	''' key. The setter needs a StockGroup instance, whose LocalID becomes ParentID.
	''' </summary>
	Public Overloads Property ParentStockGroup() As IStockGroup Implements IStockGroup.ParentStockGroup
		Get
               Return CType(New StockGroupView().GetByPrimaryKey(ParentGroupID), IStockGroup)
		End Get
		Set(ByVal Value As IStockGroup)
			ParentGroupID = CType(Value, StockGroup).LocalID
		End Set
	End Property
       Public Property RefreshUnder() As Boolean
       Public Property Childs() As String

	''' <summary>
	''' CommitTransaction runs only after InternalSave returns; any exception rolls back and is
	''' rethrown, and EndTransaction runs in every case. Save does not call IsValid, so callers that
	''' need the save permission check call IsValid first.
	''' </summary>
	Public Overrides Sub Save()
           BeginTransaction()
           Try
               InternalSave()
               CommitTransaction()
           Catch
               RollbackTransaction()
               Throw
           Finally
               EndTransaction()
           End Try
	End Sub

	Public Sub SaveAs(ByVal newName As String) Implements IStockGroup.SaveAs
		StockGroupName = newName
           Save()
	End Sub

	Public Overrides Sub Delete()
		HasPermissionToDelete()
           ' Objects loaded from a view raise the delete event instead of deleting by key.
           If LoadedFromView Then
               BeginTransaction()
               ExecuteIDCommand(CommandOperation.RaiseDeleteEvent)
               EndTransaction()
           Else
               BeginTransaction()
               ExecuteIDCommand(CommandOperation.DeleteByKey)
               EndTransaction()
           End If
	End Sub

	Public Overrides Function IsValid() As Boolean
		HasPermissionToSave()
		Return InternalIsValid()
	End Function

	Private Function InternalIsValid() As Boolean
           Return True
	End Function

	Private Sub HasPermissionToSave()
		CheckPermission(UserAction.Save)
	End Sub

	Private Sub HasPermissionToDelete()
		CheckPermission(UserAction.Delete)
	End Sub

	Protected Overrides Sub SetDefault()
		IsAddable = True
	End Sub

	Protected Overrides Function GetView() As IBaseView
           Return New StockGroupView(False)
	End Function
#End Region

#Region "Private Methods & Properties"
       ''' <summary>
       ''' A positive LocalID means the row exists and is updated; otherwise it is added. For a new
       ''' group, ParentID is forced to CONSTANTS.PRIMARY_STOCK_GROUP_ID and RemoteID to that same
       ''' number as text, which overwrites any parent set earlier through ParentStockGroup. True is
       ''' returned whenever nothing throws.
       ''' </summary>
       Private Function InternalSave() As Boolean
           If LocalID > 0 Then
               LastCommand = CommandOperation.Update
           Else
               LastCommand = CommandOperation.Add
               ParentGroupID = CONSTANTS.PRIMARY_STOCK_GROUP_ID
               SetColumnValue("RemoteID", CStr(CONSTANTS.PRIMARY_STOCK_GROUP_ID))
           End If
           ExecuteIDCommand(LastCommand)
           GetResult()

           ResetAllEnums()
           Return True
       End Function

#End Region

#Region "Overrides for XML"
	Public Overrides Function LoadXML(ByVal xml As String) As Boolean
		Return MyBase.LoadXML(xml)
	End Function
	Public Overrides Function GetXML() As String
           Return MyBase.GetXml
	End Function
#End Region 'Overrides for XML

#Region "ALIAS"
       Public Function CreateAliasRow() As IAliasStockGroup Implements IStockGroup.CreateAliasRow
           Return New AliasStockGroup(CType([Alias], AliasStockGroupView))
       End Function
       ''' <summary>
       ''' Each access creates a new AliasStockGroupView over this group, so separate calls never
       ''' share one alias view.
       ''' </summary>
       Public ReadOnly Property [Alias]() As IAliasStockGroupView Implements IStockGroup.[Alias]
           Get
               Return New AliasStockGroupView(Me)
           End Get
       End Property
#End Region
#Region "FIELDS : ENUMS, NUMERIC, BOOLEAN"
       ''' <summary>
       ''' These are plain auto-properties kept on the object only; they are not read from or
       ''' written to the data cache, so Save does not persist them.
       ''' </summary>
       Protected Property BaseUnits As IUnitOfMeasure
       Protected Property AdditionalUnits As IUnitOfMeasure
       Protected Property Conversion As Integer

       Protected Property IgnorePhysicalDifference As Boolean
       Protected Property IgnoreNegativeStock As Boolean
       Protected Property TreatSalesAsManufactured As Boolean
       Protected Property TreatPurchasesAsConsumed As Boolean
       Protected Property TreatRejectsAsScrap As Boolean
       Protected Property AllowUseOfExpiredItems As Boolean
       Protected Property IsBatchWiseOn As Boolean
       Protected Property HasMfgDate As Boolean
       Protected Property IsPerishableOn As Boolean
       Protected Property CostingMethod As eStockItemCostingMethod
       Protected Property Denominator As Integer
#End Region
#Region "IDisposable Implementation"
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub
#End Region 'IDisposable Implementation
End Class
#End Region 'StockGroup Class
