' Serializable collection of ITDSDeduction items whose only addition to GenericCollection is
' whole-collection XML through XMLInterface.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class TDSDeductions
    Inherits GenericCollection(Of ITDSDeduction)
    Implements ITDSDeductions
    Public Shadows Function GetXML() As String Implements ITDSDeductions.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function
End Class
