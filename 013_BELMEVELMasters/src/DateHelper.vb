' Holds ParseDate, which returns Nothing for any input string.
Option Explicit On 
Imports System

Public Class DateHelper

#Region "Public"
    Public Function ParseDate(ByVal sUserDate As String) As String
        Return Nothing
    End Function
#End Region

End Class
