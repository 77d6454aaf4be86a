' Serializable collection of IStatisticsVoucherType items whose only addition to GenericCollection
' is whole-collection XML through XMLInterface.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class StatisticsVoucherTypes
    Inherits GenericCollection(Of IStatisticsVoucherType)
    Implements IStatisticsVoucherTypes
    Public Shadows Function GetXML() As String Implements IStatisticsVoucherTypes.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

End Class
