' Keeps one item-type record in the base entity's data cache: a name, an eTypeOfItem value and a
' description. Save and Delete each open a transaction, run a single ID command and end the
' transaction. Save picks Add or Update from LocalID and then reports through OnSaved.
' TypeOfItemView creates and loads these entities.
Option Strict On
Imports System.Xml

Imports valnotec.TPPIAPI
Imports belmevel.BELMEVELDebug

#Region "TypeOfItem Class"
''' ---------------------------------------------------------------
''' <summary>
''' Public Class for TypeOfItem
''' </summary>
''' <remarks>
''' </remarks>
<System.Serializable()> Public Class TypeOfItem
	Inherits BaseMasterEntity
	Implements ITypeOfItem

#Region "Private Declarations"
	Private Shared AutoCode As Integer = CONSTANTS.AUTO_INCREMENT_START
#End Region 'Private Declarations

#Region "Constructors"
	Public Sub New(ByVal _view As TypeOfItemView, ByVal row As DataRow)
		MyBase.New(_view, row)
	End Sub

	Public Sub New(ByVal _view As TypeOfItemView)
		MyBase.New(_view)
	End Sub

	Public Sub New()
		' Real objects always loaded through views
		MyBase.New(Nothing)
	End Sub
#End Region

#Region "Public Methods & Properties"
	Public Overloads ReadOnly Property View() As ITypeOfItemView Implements ITypeOfItem.View
		Get
               Return CType(MyBase.GetView, TypeOfItemView)
		End Get
	End Property

	Public Overloads ReadOnly Property RemoteID() As String Implements ITypeOfItem.RemoteID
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

	Public Overloads Property Name() As String Implements ITypeOfItem.Name
		Get
			Return MyBase.Name
		End Get
		Set(ByVal Value As String)
			MyBase.Name = Value
		End Set
	End Property

	''' <summary>
	''' The enum is stored in the cache as its Integer value and converted back to eTypeOfItem on
	''' read.
	''' </summary>
	Public Overloads Property TypeOfItem() As eTypeOfItem Implements ITypeOfItem.TypeOfItem
		Get
			Return CType(_dataCache.Item(CONSTANTS.cFLD_eTYPEOFITEM), eTypeOfItem)
		End Get
		Set(ByVal Value As eTypeOfItem)
			_dataCache.Item(CONSTANTS.cFLD_eTYPEOFITEM) = CInt(Value)
		End Set
	End Property


	Public Overloads Property Description() As String Implements ITypeOfItem.Description
		Get
			Return CType(_dataCache.Item(CONSTANTS.cFLD_DESCRIPTION), String)
		End Get
		Set(ByVal Value As String)
			_dataCache.Item(CONSTANTS.cFLD_DESCRIPTION) = Value
		End Set
	End Property



	''' <summary>
	''' Checks delete permission before opening the transaction, then removes the row by its key.
	''' </summary>
	Public Overrides Sub Delete()
		HasPermissionToDelete()
           BeginTransaction()
           ExecuteIDCommand(CommandOperation.DeleteByKey)
           EndTransaction()
	End Sub

	Public Overrides Function IsValid() As Boolean
		HasPermissionToSave()
		Return InternalIsValid()
	End Function

	''' <summary>
	''' Unlike Delete, this runs no permission check itself; the check happens only through IsValid.
	''' OnSaved is always told that the save is not a deletion.
	''' </summary>
	Public Overrides Sub Save()
           Dim deleting As Boolean = False
           BeginTransaction()
           InternalSave()
           EndTransaction()
           OnSaved(deleting)
	End Sub

	''' <summary>
	''' LocalID does not change, so an item that is already saved is updated under the new name, not
	''' duplicated.
	''' </summary>
	Public Sub SaveAs(ByVal newName As String) Implements ITypeOfItem.SaveAs
		Me.Name = newName
		Me.Save()
	End Sub

	Private Sub HasPermissionToSave()
		CheckPermission(UserAction.Save)
	End Sub

	Private Sub HasPermissionToDelete()
		CheckPermission(UserAction.Delete)
	End Sub

#Region "Overrides for XML"
	Public Overrides Function GetXML() As String
           Return MyBase.GetXml
	End Function
	Public Overrides Function LoadXML(ByVal xml As String) As Boolean
		Return MyBase.LoadXML(xml)
	End Function
#End Region 'Overrides for XML

#End Region 'Public Methods & Properties

#Region "Private Methods & Properties"
	Private Function InternalIsValid() As Boolean
           Return True 'everything is valid here currently
	End Function
       ''' <summary>
       ''' A positive LocalID means the record exists and is updated; zero or negative means it is
       ''' added. GetResult and ResetAllEnums run after the command, and True is returned whenever
       ''' nothing throws.
       ''' </summary>
       Private Function InternalSave() As Boolean
           If LocalID > 0 Then
           LastCommand = CommandOperation.Update
           Else
           LastCommand = CommandOperation.Add
           End If
           ExecuteIDCommand(LastCommand)
           GetResult()

           ResetAllEnums()
           Return True
       End Function
#End Region 'Private Methods & Properties

#Region "Protected Methods & Properties"
	Protected Overrides Function GetView() As IBaseView
           Return New TypeOfItemView(False)
	End Function
#End Region

End Class
#End Region 'TypeOfItem Class
