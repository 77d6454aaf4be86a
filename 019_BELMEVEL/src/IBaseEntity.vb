Imports System
Imports System.Collections

''' <summary>
''' Root of every entity. It inherits IDisposable, so owners must dispose the entities they
''' hold.
''' </summary>
Partial Public Interface IBaseEntity
    Inherits IDisposable


#Region "Properties"

    ''' <summary>
    ''' Indicates that a save operation is taking place already. Set to avoid
    ''' redundant calls to Save() and infinite loops.
    ''' </summary>
    ''' <value>True if this entity is being saved.</value>
    ''' <returns>True if this entity is being saved.</returns>
    ''' <remarks></remarks>
    Property IsSaving() As Boolean

    ''' <summary>
    ''' ErrorMessages is an untyped ArrayList, so its entries come back as Object and need
    ''' casting.
    ''' </summary>
    Property ErrorMessages() As ArrayList
    ''' <summary>
    ''' PrimaryKey and GUID are read-only through this interface.
    ''' </summary>
    ReadOnly Property PrimaryKey() As Integer
    ReadOnly Property GUID() As String
    ''' <summary>
    ''' Set or get user defined fields using this property.
    ''' </summary>
    ''' <param name="name">Name of the UDF to access.</param>
    ''' <value>The value to set.</value>
    ''' <remarks></remarks>
    Default Property UDF(ByVal name As String) As Object

#End Region


End Interface
