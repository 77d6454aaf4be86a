Imports BELMEVEL.Utility
Imports System.Data.SqlClient
Imports BELMEVEL.Data
''' <summary>
''' A silly collection class that allows saving
''' </summary>
Public Class ExchangeRateCollection
    Inherits GenericCollection(Of ExchangeRate)

	''' <summary>
	''' Saves itself
	''' </summary>
	Friend Function Save() As Boolean
	End Function
	''' <summary>
	''' Both Save overloads are Friend, so only this assembly can call them.
	''' </summary>
	Friend Function Save(ByVal eXDate As Date) As Boolean
	End Function

End Class
