''' <summary>
''' Bindable collection of IUserDescription rows of one voucher or allocation.
''' </summary>
Public Interface IUserDescriptions
    Inherits IGenericCollection(Of IUserDescription)
    Function GetXML() As String
End Interface
