' Holds five strings as a LiveObject that round-trips through a property string: an excise code
' number, plus a range and a division, each with an address. MapObjectToXML writes the fields
' through XMLSetProperty, and MapXMLToObject reads them back under the same names through
' XMLGrabProperty. A name changed in one method must therefore change in the other.
Imports System.Xml.Serialization
<Serializable()> _
<XmlRoot("ExciseType", DataType:="string", IsNullable:=False)> _
Public Class ExciseType
    Inherits LiveObject
    Implements IExciseType


#Region "Behaviours"


#Region "Constructors"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region


#Region "IExciseType Interface Implementation"

    Private mExciseCodeNumber As String
    Private mRange As String
    Private mRangeAddress As String
    Private mDivision As String
    Private mDivisionAddress As String


    Public Overloads Property Division() As String Implements IExciseType.Division
        Get
            Return Me.mDivision
        End Get
        Set(ByVal Value As String)
            Me.mDivision = Value
        End Set
    End Property
    Public Overloads Property DivisionAddress() As String Implements IExciseType.DivisionAddress
        Get


            Return Me.mDivisionAddress
        End Get
        Set(ByVal Value As String)


            Me.mDivisionAddress = Value
        End Set
    End Property

    Public Overloads Property ExciseCodeNumber() As String Implements IExciseType.ExciseCodeNumber
        Get
            Return Me.mExciseCodeNumber
        End Get
        Set(ByVal Value As String)
            Me.mExciseCodeNumber = Value
        End Set
    End Property

    Public Overloads Property Range() As String Implements IExciseType.Range
        Get
            Return Me.mRange
        End Get
        Set(ByVal Value As String)
            Me.mRange = Value
        End Set
    End Property
    Public Overloads Property RangeAddress() As String Implements IExciseType.RangeAddress
        Get
            Return Me.mRangeAddress
        End Get
        Set(ByVal Value As String)
            Me.mRangeAddress = Value
        End Set
    End Property

    Public Overrides Sub MapXMLToObject(ByVal str As String)

        ' The last two characters are dropped before any lookup, so a 10-character input is
        ' searched as its first 8. An input shorter than two characters gives Left a negative
        ' length and fails.
        Dim lParams As String = Left(str, Len(str) - 2)

        ' A field is set only when its lookup returns a non-empty string, since Len is tested as a
        ' Boolean. A missing or empty property leaves the current value in place.
        If Len(XMLGrabProperty(lParams, "Range")) Then Me.mRange = XMLGrabProperty(lParams, "Range")
        If Len(XMLGrabProperty(lParams, "RangeAddress")) Then Me.mRangeAddress = XMLGrabProperty(lParams, "RangeAddress")
        If Len(XMLGrabProperty(lParams, "Division")) Then Me.mDivision = XMLGrabProperty(lParams, "Division")
        If Len(XMLGrabProperty(lParams, "DivisionAddress")) Then Me.mDivisionAddress = XMLGrabProperty(lParams, "DivisionAddress")
        If Len(XMLGrabProperty(lParams, "ExciseCodeNumber")) Then Me.mExciseCodeNumber = XMLGrabProperty(lParams, "ExciseCodeNumber")
    End Sub
    ''' <summary>
    ''' Starting from an empty string, the five property strings are appended in a fixed order:
    ''' Range, RangeAddress, Division, DivisionAddress, ExciseCodeNumber.
    ''' </summary>
    Public Overrides Function MapObjectToXML() As String

        Dim lRet As String = ""

        lRet &= XMLSetProperty("Range", Me.mRange)
        lRet &= XMLSetProperty("RangeAddress", Me.mRangeAddress)
        lRet &= XMLSetProperty("Division", Me.mDivision)
        lRet &= XMLSetProperty("DivisionAddress", Me.mDivisionAddress)
        lRet &= XMLSetProperty("ExciseCodeNumber", Me.mExciseCodeNumber)
        Return lRet
    End Function
#End Region

#End Region


End Class
