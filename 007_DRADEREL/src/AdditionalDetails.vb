' Collects additional detail items and applies saving, SQL building, XML building and validation
' to each item in turn. One TotalAmount overload totals the whole collection through
' MyModule.GetTotalAmount. The other filters that total by an abbreviation and a deemed-positive
' flag. The equality operators deal with Nothing before they call Equals.
Imports BELMEVEL
Imports System.Xml.XPath
Imports System.Text

''' <summary>
''' This class acts as a collection for AdditionalDetail Objects.
''' This class implements the IAdditionalDetails interface.
''' </summary>
<Serializable()> Public Class AdditionalDetails
    Inherits GenericCollection(Of IAdditionalDetail)
    Implements IAdditionalDetails

#Region " Operators "

    ''' <summary>
    ''' Same-instance and both-Nothing cases are equal, and a single Nothing is unequal, which keeps
    ''' Equals from being called on Nothing.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As AdditionalDetails, ByVal V2 As AdditionalDetails) As Boolean

        ' If both are Nothing or both are same instance, return true.
        If Object.ReferenceEquals(V1, V2) Then Return True
        If V1 Is Nothing Then Return False
        If V2 Is Nothing Then Return False

        Return V1.Equals(V2)

    End Operator

    Public Shared Operator <>(ByVal V1 As AdditionalDetails, ByVal V2 As AdditionalDetails) As Boolean

        Return Not (V1 = V2)

    End Operator

#End Region

#Region " Properties "

    Public ReadOnly Property TotalAmount() As Decimal Implements IAdditionalDetails.TotalAmount
        Get
            Return MyModule.GetTotalAmount(Me)
        End Get

    End Property

    Public ReadOnly Property TotalAmount(ByVal abbr As String, ByVal IsDeemedPositive As Boolean) As Decimal
        Get
            ' The third argument of GetTotalAmount is left empty, so its default applies, and only
            ' abbr and IsDeemedPositive are forwarded.
            Return MyModule.GetTotalAmount(Me, abbr, , IsDeemedPositive)
        End Get
    End Property

#End Region

#Region " Methods "

    Friend Sub Save(ByVal BatchID As Integer)

        For Each item As AdditionalDetail In Me
            ' Every detail is saved with the same BatchID.
            item.Save(BatchID)
        Next

    End Sub

    Friend Function GetSQLString() As String

        Dim RetVal As StringBuilder = New StringBuilder

        For Each item As AdditionalDetail In Me
            RetVal.Append(item.Getsql())
        Next

        Return RetVal.ToString

    End Function

    ''' <summary>
    ''' Returns False at the first invalid item and True for an empty collection.
    ''' </summary>
    Public Function IsValid() As Boolean Implements IAdditionalDetails.IsValid

        For Each item As AdditionalDetail In Me
            If Not item.IsValid Then Return False
        Next

        Return True
    End Function

    Public Function GetXML() As String

        Dim RetVal As String = ""

        For Each item As AdditionalDetail In Me
            ' The result is built by repeated string concatenation, and an empty collection
            ' returns an empty string.
            RetVal += item.GetXml
        Next

        Return RetVal

    End Function

#End Region

End Class
