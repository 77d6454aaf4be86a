''' <summary>
''' Report options object that carries one WID string through IParamMfgJrnlReorderStatus; the
''' constructor and the Reset override do nothing, so WID stays Nothing until set.
''' </summary>
Public Class ParamMfgJrnlReorderStatus
    Inherits ReportOptionsBase
    Implements IParamMfgJrnlReorderStatus

    Private mWid As String
    Public Sub New()

    End Sub
    Public Overloads Overrides Sub Reset()

    End Sub

#Region " Properties in Interface "
    Public Property WID() As String Implements IParamMfgJrnlReorderStatus.WID
        Get
            Return mWid
        End Get
        Set(ByVal Value As String)
            mWid = Value
        End Set
    End Property
#End Region
End Class
