Option Explicit On
Imports System.Data.SqlClient

''' <summary>
''' Class for lookup of stock item units
''' </summary>
''' <remarks></remarks>
<Serializable()> Public Class ItemUnitsLookup
    Implements IDisposable

    Private dt As DataTable
    Public Function GetSymbol(ByVal ID As Integer) As String

    End Function

    ''' <summary>
    ''' Returns the decimal places as a String, while Lookup returns them as an Integer. Callers
    ''' of this one must convert.
    ''' </summary>
    Public Function GetDecimalPlaces(ByVal ID As Integer) As String

    End Function

    ''' <summary>
    ''' Returns stock item symbol and decimalplaces
    ''' </summary>
    ''' <param name="ID">Stock item ID</param>
    ''' <param name="symbol">Symbol</param>
    ''' <param name="decimalPlaces">Decimal Places</param>
    ''' <remarks></remarks>
    Public Sub Lookup(ByVal ID As Integer, ByRef symbol As String, ByRef decimalPlaces As Integer)

    End Sub

    ''' <summary>
    ''' Returns stock item ID, symbol and decimalplaces
    ''' </summary>
    ''' <param name="ItemName">Stock item name</param>
    ''' <param name="ID">Item ID</param>
    ''' <param name="symbol">Symbol</param>
    ''' <param name="decimalPlaces">Decimal Places</param>
    ''' <remarks></remarks>
    Public Sub Lookup(ByVal ItemName As String, ByRef ID As Integer, ByRef symbol As String, ByRef decimalPlaces As Integer)

    End Sub

#Region "IDisposable Members"

    ''' <summary>
    ''' Overridable, so a derived class can add its own cleanup and then call this base version.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    End Sub


    ''' <summary>
    ''' IDisposable implemation. Use for immediate cleanup of resource.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

#End Region


#Region " IDisposable Support "
    ''' <summary>
    ''' Starts False, and its name says it records redundant Dispose calls.
    ''' </summary>
    Private disposedValue As Boolean        ' To detect redundant calls

#End Region

End Class
