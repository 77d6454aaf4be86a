' Defines two nested collections: UDFLists holds IUDFList items, and UDFList is itself a
' collection of IUDF items that also carries three settings, ISLIST, ShowDescription and TagName.
' Because UDFList derives from GenericCollection, a UDFLists is a list of lists, and each level
' produces its own XML through XMLInterface.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
<Serializable()>
Public Class UDFLists
    Inherits GenericCollection(Of IUDFList)
    Implements IUDFLists

    Public Shadows Function GetXML() As String Implements IUDFLists.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function
End Class

<Serializable()>
Public Class UDFList
    Inherits GenericCollection(Of IUDF)
    Implements IUDFList

    ''' <summary>
    ''' These three settings are plain fields with no checks, and setting them raises no ListChanged
    ''' event, which covers only changes to the list's items.
    ''' </summary>
    Private _IsList As Boolean
    Public Property ISLIST() As Boolean Implements IUDFList.ISLIST
        Get
            Return _IsList
        End Get
        Set(value As Boolean)
            _IsList = value
        End Set
    End Property

    Private _ShowDescription As Boolean
    Public Property ShowDescription() As Boolean Implements IUDFList.ShowDescription
        Get
            Return _ShowDescription
        End Get
        Set(value As Boolean)
            _ShowDescription = value
        End Set
    End Property

    Private _TagName As String
    Public Property TagName() As String Implements IUDFList.TagName
        Get
            Return _TagName
        End Get
        Set(value As String)
            _TagName = value
        End Set
    End Property
    Public Shadows Function GetXML() As String Implements IUDFList.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function
End Class
