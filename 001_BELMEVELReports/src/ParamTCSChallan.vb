' Holds an integer ledger ID and a Boolean TDS flag as challan report parameters. It is a
' serializable ReportOptionsBase subclass and exposes both values through IParamTCSChallan.
Imports System.Xml.Serialization

<Serializable()> _
Public Class ParamTCSChallan
    Inherits ReportOptionsBase
    Implements IParamTCSChallan

    ''' <summary>
    ''' Backing fields for LedgerID and IsTDS; they default to 0 and False until set.
    ''' </summary>
    Private mLedgerID As Integer
    Private mIsTDS As Boolean

    Public Property IsTDS() As Boolean Implements IParamTCSChallan.IsTDS
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overrides Sub Reset()

    End Sub

    Public Property LedgerID() As Integer Implements IParamTCSChallan.LedgerID
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
End Class
