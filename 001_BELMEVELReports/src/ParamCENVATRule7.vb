''' <summary>
''' Serializable report options holding an IsCapital flag and a PrintArea; IsCapital always reads
''' False and ignores assigned values.
''' </summary>
<Serializable()> Public Class ParamCENVATRule7
    Inherits BELMEVEL.Reports.ReportOptionsBase
    Private mIsCapital As Boolean
    Public Property IsCapital() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Sub New()

    End Sub
    Public Overrides Sub Reset()

    End Sub
    Public Property PrintArea As Object
End Class
