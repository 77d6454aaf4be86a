' Adds one String member, place, to the IDisplayOptions members.
Option Strict Off
Option Explicit On
#Region "IparamExciseForm2"
Public Interface IParamExciseForm2
    Inherits IDisplayOptions

    Property place() As String

End Interface

#End Region
