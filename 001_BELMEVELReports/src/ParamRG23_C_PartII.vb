' Serializable report options type that adds no settings of its own; constructing or resetting it
' changes nothing.
Option Strict Off
Option Explicit On 
<Serializable()> _
Public Class ParamRG23_C_PartII
    Inherits ReportOptionsBase

#Region "Class Methods"
    Sub New()
    End Sub
#End Region

#Region "Interface Implementations"
    Public Overrides Sub Reset()
    End Sub
#End Region

End Class
