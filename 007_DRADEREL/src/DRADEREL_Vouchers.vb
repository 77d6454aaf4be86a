Imports System.ComponentModel
Imports BELMEVEL
Imports System.Data
Imports System.Xml.XPath
Imports System.Xml

''' <summary>
''' Hooks around persistence: the Pre calls run before a save or delete, the Post calls after
''' it.
''' </summary>
Public Interface IBusinessLogic

    Property ContextObject() As Object

    Sub RunPreSave()

    Sub RunPreDelete()

    Sub RunPostSave()

    Sub RunPostDelete()

End Interface

''' <summary>
''' The base interface for accessing any individual item of data using XML
''' </summary>
Public Interface IXML

    ''' <summary>
    ''' This function is used to load the optional and sub-optional items from the collection.
    ''' </summary>
    ''' <returns>Returns true or false on load success or failure respectively.</returns>
    Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As XmlNamespaceManager) As Boolean

    ''' <summary>
    ''' This function is used to get the XML of all the items in the collection as an XML string.
    ''' </summary>
    ''' <returns>Returns the XML string of all the items in the collection.</returns>
    Function GetXML() As String

End Interface

''' <summary>
''' The base interface for all the available Entities (Vouchers, Masters and Child Entities)
''' </summary>
Public Interface IBaseEntity
    Inherits IDisposable

    ReadOnly Property GUID() As String

End Interface

''' <summary>
''' The base interface for all the entities that are directly created by the users and hence have a Master ID
''' </summary>
Public Interface IBaseMasterEntity
    Inherits IBaseEntity, IXML

    ''' <summary>
    ''' Shadows hides Object.Equals for callers holding the entity through this interface, so
    ''' they reach this member, not the inherited one.
    ''' </summary>
    Shadows Function Equals(ByVal obj As Object) As Boolean

    Sub Reload()

    Sub PostSaveSucceededProcess()

End Interface

''' <summary>
''' The interface for accessing the lowest Entity classes
''' </summary>
Public Interface IBaseChildEntity
    Inherits IXML

    Function IsValid() As Boolean

    Function Save(ByVal id As Integer) As Boolean

    Function Delete() As Boolean

End Interface

''' <summary>
''' The Base interface for all the available views
''' </summary>
Public Interface IBaseView
    Inherits IDisposable

    Function GetByPrimaryKey(ByVal primaryKey As Integer) As IBaseEntity

    Function CreateRow() As DataRow

    Sub AddRow(ByVal newRow As DataRow)

    Sub AcceptChanges()

    Sub LoadView()

    Function GetEntity(ByVal dr As DataRow) As IBaseEntity

    Function GetEntity(ByVal index As Integer) As IBaseEntity

    ''' <summary>
    ''' Unlike GetByPrimaryKey, this and Contains take the key as Object, so callers need not
    ''' convert it to Integer first.
    ''' </summary>
    Function GetDataRowByPrimaryKey(ByVal id As Object) As DataRow

    Function Contains(ByVal id As Object) As Boolean

End Interface

''' <summary>
''' The Views available to access the Primary entity data
''' </summary>
Public Interface IBaseMasterView
    Inherits IBaseView

    Function GetByDataRow(ByVal dr As DataRow) As IBaseEntity

    Function IsViewMarkedOutOfDate() As Boolean

    Sub Refresh()

    Sub MarkOutOfDate()

    Sub MarkViewCurrent()

    Sub RefreshIfMarkedOutOfDate()

End Interface

Public Interface ICustomObject
    Inherits IPluginAdaptor

#Region " Members "

    Property Parent() As IVoucher

    ''' <summary>
    ''' Read-only, so the key cannot be changed after the object exists.
    ''' </summary>
    ReadOnly Property Key() As String

    Function Load() As Boolean

    Function Save() As Boolean

    Function Delete() As Boolean

    Function IsValid() As Boolean

    Function GetXML() As String

#End Region

End Interface

Public Enum eTypeOfDuty
    ''' <summary>
    ''' Unknown is the first member, so it is the value 0 that an unset eTypeOfDuty field holds.
    ''' </summary>
    Unknown
    AdditionalDuty
    OnTotalSales
    SurchargeOnTax
    TaxBasedOnRate
End Enum
