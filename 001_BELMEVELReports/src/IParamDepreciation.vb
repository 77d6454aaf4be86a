' Adds only a String WindowID to the IDisplayOptions members.
Option Strict Off
Option Explicit On
#Region "    IparamDepreciation     "

Public Interface IParamDepreciation

    Inherits IDisplayOptions

    Property WindowID() As String

End Interface

#End Region
