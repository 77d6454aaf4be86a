' Maps string keys to ICustomObject instances and adds to Dictionary only the constructors and
' override it needs for serialization.
Imports BELMEVEL
Imports System.Xml.XPath
Imports System.Runtime.Serialization

<Serializable()> Public Class CustomObjectDictionary
    Inherits Dictionary(Of String, ICustomObject)

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The serialization runtime calls this protected constructor to rebuild the dictionary from
    ''' stored data.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Overrides "

    Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.GetObjectData(info, context)
    End Sub

#End Region

End Class
