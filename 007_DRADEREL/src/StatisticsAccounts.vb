' Serializable collection of IStatisticsAccount items whose only addition to GenericCollection is
' whole-collection XML through XMLInterface.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class StatisticsAccounts
    Inherits GenericCollection(Of IStatisticsAccount)
    Implements IStatisticsAccounts
    Public Shadows Function GetXML() As String Implements IStatisticsAccounts.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

End Class
