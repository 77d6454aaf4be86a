Imports BELMEVEL
Imports System.Xml.XPath
Imports System.Text
Imports System.Xml
Imports System.Collections.ObjectModel

''' <summary>
''' This class acts as a Collection for Address.
''' This class inherits from GenericCollection
''' </summary>
<Serializable()> Public Class Addresses
    Inherits GenericCollection(Of IAddress)
    Implements IAddresses

#Region " Public Instance Methods "

    ''' <summary>
    ''' This function is used to get the XML of all the Address objects in the collection as an XML string.
    ''' </summary>
    ''' <returns>Returns the XML string of all the Address objects in the collection.</returns>
    Public Function GetXML() As String Implements IAddresses.GetXML

        ' Items must be Address instances; the For Each cast throws InvalidCastException for
        ' any other IAddress. An empty collection yields "".
        Dim retVal As New StringBuilder

        For Each item As Address In Me
            retVal.Append(item.GetXML())
        Next

        Return retVal.ToString

    End Function

#End Region

#Region " Friend Instance Methods "

    Friend Sub Save(ByVal VouchersID As Integer)

        For Each item As Address In Me
            ' Only the voucher id is passed, in the third position; the other four ids are
            ' always -1.
            item.Save(-1, -1, VouchersID, -1, -1)
        Next

    End Sub

    Friend Function GetSQLString() As String

        Dim retVal As New StringBuilder

        For Each item As Address In Me
            retVal.Append(item.GetSQL)
        Next

        Return retVal.ToString()

    End Function

#End Region

End Class
