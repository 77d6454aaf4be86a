' Persists three string values through LiveObject's XML path: MapObjectToXML serializes the
' instance with XmlSerializer under a TDSType root, and MapXMLToObject parses such text into a new
' instance and copies its values onto this one.
Option Explicit On 
Option Strict On

Imports System.Xml
Imports System.Xml.Serialization

<System.Xml.Serialization.XmlRoot(elementName:="TDSType", datatype:="string", IsNullable:=False)> _
<System.Serializable()> _
Public Class TDSType : Inherits LiveObject : Implements ITDSType
    Private mAccountNumber As String
    Private mCircle As String
    Private mPlace As String

    Public Overrides Sub MapXMLToObject(ByVal str As String)
        ' LoadXML returns a separate object, so the values must be copied across; the cast fails
        ' unless the XML deserializes to a TDSType.
        Dim newType As TDSType = CType(Me.LoadXML(str), TDSType)
        With newType
            Me.AccountNumber = .AccountNumber
            Me.Circle = .Circle
            Me.Place = .Place
        End With
    End Sub

    ''' <summary>
    ''' Properties that are Nothing are left out of the XML, so they come back as Nothing after a
    ''' round trip.
    ''' </summary>
    Public Overrides Function MapObjectToXML() As String
        Try
            Return Me.ToString()
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Property AccountNumber() As String Implements ITDSType.AccountNumber
        Get
            Return mAccountNumber
        End Get
        Set(ByVal Value As String)
            mAccountNumber = Value
        End Set
    End Property

    Public Property Circle() As String Implements ITDSType.Circle
        Get
            Return mCircle
        End Get
        Set(ByVal Value As String)
            mCircle = Value
        End Set
    End Property

    Public Property Place() As String Implements ITDSType.Place
        Get
            Return mPlace
        End Get
        Set(ByVal Value As String)
            mPlace = Value
        End Set
    End Property


End Class
