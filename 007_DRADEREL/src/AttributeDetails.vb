' Holds attribute detail items and builds collection-wide XML, SQL text and validity by walking
' the items in order. The XML uses each item's non-inventory form. Save passes the same batch and
' stock item IDs to every item's InternalSave.
Imports BELMEVEL
Imports System.Xml.XPath
Imports System.Text

''' <summary>
''' This class acts as a collection for AttributeDetail Objects.
''' This class implements the IAttributeDetails interface.
''' </summary>
<Serializable()> _
Public Class AttributeDetails
    Inherits GenericCollection(Of IAttributeDetail)
    Implements IAttributeDetails

#Region " Operators "

    ''' <summary>
    ''' Same instance or both Nothing is equal, and exactly one Nothing is unequal, so Equals only
    ''' runs on two objects.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As AttributeDetails, ByVal V2 As AttributeDetails) As Boolean

        ' If both are Nothing or both are same instance, return true.
        If Object.ReferenceEquals(V1, V2) Then Return True
        If V1 Is Nothing Then Return False
        If V2 Is Nothing Then Return False

        Return V1.Equals(V2)

    End Operator

    Public Shared Operator <>(ByVal V1 As AttributeDetails, ByVal V2 As AttributeDetails) As Boolean

        Return Not (V1 = V2)

    End Operator

#End Region

#Region " Public Instance Methods "

    Public Function GetXML() As String Implements IAttributeDetails.GetXML

        Dim retVal As New StringBuilder

        For Each mAttribute As AttributeDetail In Me
            ' Fragments are appended with no separator, and an empty collection gives an empty
            ' string.
            retVal.Append(mAttribute.GetXmlNonInventory())
        Next

        Return retVal.ToString()

    End Function

    Public Function IsValid() As Boolean Implements IAttributeDetails.IsValid

        For Each mAttribute As AttributeDetail In Me
            ' Returns False at the first invalid attribute, and an empty collection counts as
            ' valid.
            If Not mAttribute.IsValid Then Return False
        Next

        Return True

    End Function

#End Region

#Region " Friend Instance Methods "

    Friend Sub Save(ByVal BatchID As Integer, ByVal StockItemID As Integer)

        For Each item As AttributeDetail In Me
            ' Every item receives the shared BatchID and StockItemID through InternalSave.
            item.InternalSave(BatchID, StockItemID)
        Next

    End Sub

    Friend Function GetSQLString() As String

        Dim RetVal As New StringBuilder

        For Each item As AttributeDetail In Me
            RetVal.Append(item.getSql)
        Next

        Return RetVal.ToString

    End Function

#End Region

End Class
