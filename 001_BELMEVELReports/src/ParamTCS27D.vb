' Holds two report parameters, an integer ledger ID and a Boolean TDS flag. It is a serializable
' subclass of ReportOptionsBase and exposes both values through IParamTCS27D.
Imports System.Xml.Serialization

<Serializable()> _
Public Class ParamTCS27D
	Inherits ReportOptionsBase
	Implements IParamTCS27D

    ''' <summary>
    ''' Backing fields for LedgerID and IsTDS; a new instance starts with 0 and False.
    ''' </summary>
    Private mLedgerID As Integer
    Private mIsTDS As Boolean

    Public Property IsTDS() As Boolean Implements IParamTCS27D.IsTDS
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overrides Sub Reset()

    End Sub

    Public Property LedgerID() As Integer Implements IParamTCS27D.LedgerID
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
End Class
