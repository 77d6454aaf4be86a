Imports BELMEVEL.Data
Imports BELMEVEL.Utility
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports BELMEVEL.Utility.Common

''' <summary>
''' Generic collection object
''' </summary>
<System.Serializable()> Public Class GenericCollection(Of T)
    Inherits System.ComponentModel.BindingList(Of T)


    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor, so keep this one.
    ''' </summary>
    Public Sub New()

    End Sub


    ''' <summary>
    ''' Adds a range of objects to itself, without rebinding the grid
    ''' </summary>
    Public Sub AddRange(ByVal range As GenericCollection(Of T))

    End Sub

    ''' <summary>
    ''' Returns all the items that satisfy the values (a simplistic search)
    ''' </summary>
    Public Function FindAll(ByVal match As Predicate(Of T)) As System.Collections.Generic.List(Of T)

    End Function
End Class
