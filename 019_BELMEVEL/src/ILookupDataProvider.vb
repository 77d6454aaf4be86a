''' <summary>
''' Gives a lookup form its title and its data query text; disposable.
''' </summary>
Public Interface ILookupDataProvider
	Inherits IDisposable
	ReadOnly Property FormTitle() As String
	Function DataQuery() As String
End Interface
