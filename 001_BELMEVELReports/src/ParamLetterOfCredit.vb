' Serializable report options that carry one letter-of-credit id; the constructor and Reset leave
' that id at whatever value it holds.
Option Explicit On

Imports DevExpress.XtraReports.UI

<Serializable()> Public Class ParamLetterOfCredit
    Inherits ReportOptionsBase

    Private mLCId As Int32
    Public Property LCId() As Int32
        Get
            Return mLCId
        End Get
        Set(ByVal Value As Int32)
            mLCId = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Overrides Sub Reset()

    End Sub


End Class
