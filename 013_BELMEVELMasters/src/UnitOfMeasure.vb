' Keeps one unit-of-measure record in the base entity's data cache: symbol, formal name,
' conversion factor, decimal places, a simple flag, and links to a base unit and an additional
' unit. Linked units are stored as LocalIDs and looked up on read through a fresh
' UnitOfMeasureView. Save checks permissions, then InternalSave rejects a symbol already in the
' view's table before choosing Add or Update. SaveWithoutValidating skips both checks and commits
' or rolls back explicitly.
Imports System.Xml
Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug
Imports belmevel.Accounting
#Region "UnitOfMeasure Class"
''' ---------------------------------------------------------------
''' <summary>
''' Public Class for UnitOfMeasure
''' </summary>
''' <remarks>
''' </remarks>
<System.Serializable()> Public Class UnitOfMeasure
       Inherits BaseMasterEntity
	Implements IUnitOfMeasure

	Private Shared AutoCode As Integer = CONSTANTS.AUTO_INCREMENT_START

       Public Sub New(ByVal _view As UnitOfMeasureView, ByVal row As DataRow)
           MyBase.New(_view, row)
       End Sub
       Public Sub New(ByVal _view As UnitOfMeasureView)
           MyBase.New(_view)
       End Sub
       Public Sub New()
           ' Real objects always loaded through views
           MyBase.New(Nothing)
       End Sub

       Public Overloads ReadOnly Property View() As IUnitOfMeasureView Implements IUnitOfMeasure.View
           Get
               Return CType(MyBase.GetView, UnitOfMeasureView)
           End Get
       End Property

       Public Overloads ReadOnly Property RemoteID() As String Implements IUnitOfMeasure.RemoteID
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

       ''' <summary>
       ''' The ID and name columns of the base and additional units are read-only here;
       ''' BaseUnitOfMeasure and AdditionalUnitOfMeasure look up and set the IDs.
       ''' </summary>
       Friend ReadOnly Property AdditionalUnitID() As Integer
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_UOM_ADDITIONALUNIT_ID), Int32)
           End Get
       End Property
       Friend ReadOnly Property AdditionalUnitName() As String
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_UOM_ADDITIONALUNIT_NAME), String)
           End Get
       End Property
       Friend ReadOnly Property BaseUnitID() As Integer
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_UOM_BASEUNIT_ID), Int32)
           End Get
       End Property
       Friend ReadOnly Property BaseUnitName() As String
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_UOM_BASEUNIT_NAME), String)
           End Get
       End Property

       Public Overloads Property IsSimple() As Boolean Implements IUnitOfMeasure.IsSimple
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_ISSIMPLE), Boolean)
           End Get
           Set(ByVal Value As Boolean)
               _dataCache.Item(CONSTANTS.cFLD_ISSIMPLE) = Value
           End Set
       End Property

       Public Overloads Property Conversion() As Double Implements IUnitOfMeasure.Conversion
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_CONVERSION), Double)
           End Get
           Set(ByVal Value As Double)
               _dataCache.Item(CONSTANTS.cFLD_CONVERSION) = Value
           End Set
       End Property

       Public Overloads Property DecimalPlaces() As Integer Implements IUnitOfMeasure.DecimalPlaces
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_DECIMALPLACES), Integer)
           End Get
           Set(ByVal Value As Integer)
               _dataCache.Item(CONSTANTS.cFLD_DECIMALPLACES) = Value
           End Set
       End Property

       ''' <summary>
       ''' The symbol is stored in the general name column, the same column that IsDuplicateName
       ''' filters on.
       ''' </summary>
       Public Overloads Property SymbolName() As String Implements IUnitOfMeasure.SymbolName
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_NAME), String)
           End Get
           Set(ByVal Value As String)
               _dataCache.Item(CONSTANTS.cFLD_NAME) = Value
           End Set
       End Property

       Public Overloads Property FormalName() As String Implements IUnitOfMeasure.FormalName
           Get
               Return CType(_dataCache.Item(CONSTANTS.cFLD_UOM_FORMALNAME), String)
           End Get
           Set(ByVal Value As String)
               _dataCache.Item(CONSTANTS.cFLD_UOM_FORMALNAME) = Value
           End Set
       End Property

       ''' <summary>
       ''' The getter loads the unit whose key is BaseUnitID through a new view on each call. The
       ''' setter stores 0 for Nothing; otherwise it stores the LocalID of the given unit, which
       ''' must be a UnitOfMeasure instance. CFLD_ and cFLD_ name the same constant, since Visual
       ''' Basic identifiers ignore case.
       ''' </summary>
       Public Overloads Property BaseUnitOfMeasure() As IUnitOfMeasure Implements IUnitOfMeasure.BaseUnitOfMeasure
           Get
               Dim unitView As UnitOfMeasureView
               unitView = New UnitOfMeasureView(False)
               Return unitView.GetByPrimaryKey(BaseUnitID)
           End Get
           Set(ByVal Value As IUnitOfMeasure)
               If Value Is Nothing Then
                   _dataCache.Item(CONSTANTS.CFLD_UOM_BASEUNIT_ID) = 0
               Else
                   _dataCache.Item(CONSTANTS.CFLD_UOM_BASEUNIT_ID) = CType(Value, UnitOfMeasure).LocalID
               End If
           End Set
       End Property

       ''' <summary>
       ''' Follows the same pattern as BaseUnitOfMeasure, using the additional-unit ID column.
       ''' </summary>
       Public Overloads Property AdditionalUnitOfMeasure() As IUnitOfMeasure Implements IUnitOfMeasure.AdditionalUnitOfMeasure
           Get
               Dim unitView As UnitOfMeasureView
               unitView = New UnitOfMeasureView(False)
               Return unitView.GetByPrimaryKey(AdditionalUnitID)
           End Get
           Set(ByVal Value As IUnitOfMeasure)
               If Value Is Nothing Then
                   _dataCache.Item(CONSTANTS.CFLD_UOM_ADDITIONALUNIT_ID) = 0
               Else
                   _dataCache.Item(CONSTANTS.CFLD_UOM_ADDITIONALUNIT_ID) = CType(Value, UnitOfMeasure).LocalID
               End If
           End Set
       End Property
       Public Property RefreshID() As eRefreshID

       ''' <summary>
       ''' With CanValidate True, the symbol check runs first, and a failure throws CheckException
       ''' before any command. A positive LocalID selects Update; otherwise Add is used and RemoteID
       ''' is set to LocalID as text, so a new unit with LocalID 0 gets "0".
       ''' </summary>
       Private Function InternalSave(Optional ByVal CanValidate As Boolean = True) As Boolean
           If CanValidate AndAlso Not InternalIsValid() Then Throw New CheckException("The name '" + SymbolName + "' is already used by, add a unique symbol name")
           If LocalID > 0 Then
               LastCommand = CommandOperation.Update
           Else
               LastCommand = CommandOperation.Add
               SetColumnValue("RemoteID", CStr(LocalID))
           End If
           ExecuteIDCommand(LastCommand)
           GetResult()
           ResetAllEnums()
           Return True
       End Function
       ''' <summary>
       ''' Returns True when no row of the view's table has this symbol. Single quotes are doubled
       ''' for the DataTable.Select filter, so a symbol such as ft'in is matched as 'ft''in'.
       ''' </summary>
       Private Function IsDuplicateName(ByVal mName As String) As Boolean
           Return mView.DataTable.Select(CONSTANTS.cFLD_NAME & " = '" & mName.Replace("'", "''") & "'").Length = 0
       End Function
       Public Overrides Function IsValid() As Boolean
           HasPermissionToSave()
           Return InternalIsValid()
       End Function
       ''' <summary>
       ''' False exactly when IsDuplicateName finds the symbol already present in the view's table.
       ''' </summary>
       Private Function InternalIsValid() As Boolean

           If Not IsDuplicateName(SymbolName) Then
               Return False
           End If
           Return True
       End Function

       Public Overrides Sub Delete()
           HasPermissionToDelete()
           BeginTransaction()
           ExecuteIDCommand(CommandOperation.DeleteByKey)
           EndTransaction()
       End Sub

       ''' <summary>
       ''' Runs both permission checks before the transaction starts, then calls InternalSave with
       ''' validation on.
       ''' </summary>
       Public Overrides Sub Save()
           HasPermissionToSave()
           BeginTransaction()
           InternalSave()
           EndTransaction()
       End Sub

       Public Sub SaveAs(ByVal newSymbol As String, ByVal newFormalName As String) Implements IUnitOfMeasure.SaveAs
           SymbolName = newSymbol
           FormalName = newFormalName
           Save()
       End Sub

       ''' <summary>
       ''' The Decimal passes through UtilityMember.NumberSet.ToSystemDecimal and is widened to
       ''' Double when assigned to Conversion, then saved with validation.
       ''' </summary>
       Public Sub SaveAs(ByVal newConverion As Decimal) Implements IUnitOfMeasure.SaveAs
           Conversion = New Decimal(UtilityMember.NumberSet.ToSystemDecimal(newConverion))
           Save()
       End Sub

       Public Overrides Function GetXML() As String
           Return MyBase.GetXml
       End Function
       Public Overrides Function LoadXML(ByVal xml As String) As Boolean
           Return MyBase.LoadXML(xml)
       End Function
       ''' <summary>
       ''' Adds GeneralValidation's check to the entity-level check, passing IsNew along with the
       ''' units-of-measure screen ID.
       ''' </summary>
       Private Sub HasPermissionToSave()
           CheckPermission(UserAction.Save)
           GeneralValidation.HasPermissionToSave(IsNew, WID.Masters.Inventory.UnitsOfMeasure)
       End Sub

       Private Sub HasPermissionToDelete()
           CheckPermission(UserAction.Delete)
           GeneralValidation.HasPermissionToDelete(WID.Masters.Inventory.UnitsOfMeasure)
       End Sub

       ''' <summary>
       ''' The defaults give a simple unit with a conversion of 1, no decimal places, empty names,
       ''' and both linked unit IDs set to 0.
       ''' </summary>
       Protected Overrides Sub SetDefault()
           MyBase.SetDefault()
           IsSimple = True
           Conversion = 1
           DecimalPlaces = 0
           SymbolName = ""
           FormalName = ""
           BaseUnitOfMeasure = Nothing
           AdditionalUnitOfMeasure = Nothing

       End Sub

       Protected Overrides Function GetView() As IBaseView
           Return New UnitOfMeasureView(False)

       End Function

       ''' <summary>
       ''' Calling InternalSave(False) skips the permission checks and the symbol check. The
       ''' transaction is committed on success, rolled back and rethrown on failure, and ended in
       ''' every case; the function returns True only when it succeeds.
       ''' </summary>
       Public Function SaveWithoutValidating() As Boolean
           BeginTransaction()
           Try
               InternalSave(False)
               CommitTransaction()
               SaveWithoutValidating = True
           Catch
               RollbackTransaction()
               Throw
           Finally
               EndTransaction()
           End Try
       End Function

       Protected Overrides Sub Dispose(ByVal disposing As Boolean)
           MyBase.Dispose(disposing)
       End Sub


   End Class
#End Region 'UnitOfMeasure Class
