' Adds five settable excise strings to ILiveObject: a code number, and a range and a division,
' each with an address.
#Region "Enumeration"

#End Region

Public Interface IExciseType
    Inherits BELMEVEL.ILiveObject


#Region "Properties"

#Region "Connections"

#End Region

#Region "Local"

    Property ExciseCodeNumber() As String
    Property Range() As String
    Property RangeAddress() As String
    Property Division() As String
    Property DivisionAddress() As String

#End Region

#End Region

End Interface
