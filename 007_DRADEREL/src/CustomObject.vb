' Declares a serializable ICustomObject: a keyed item attached to a parent voucher, with notes, a
' read-only description, ID and name, and operations to load, save, delete, validate and produce
' XML. Three private helpers deal with building a create or alter statement, checking whether the
' key exists and updating the key.
Imports System
Imports BELMEVEL
Imports TPLUSPLUS
<Serializable()>
Public Class CustomObject
    Implements ICustomObject

    Private mParent As IVoucher
    Private mNotes As String

    Public Property Parent() As IVoucher Implements ICustomObject.Parent
        Get
        End Get
        Set(ByVal Value As IVoucher)
        End Set
    End Property

    ''' <summary>
    ''' Notes is the one public property not tied to ICustomObject, so it is reachable only through
    ''' a CustomObject reference.
    ''' </summary>
    Public Property Notes() As String
        Get

        End Get
        Set(ByVal Value As String)

        End Set
    End Property


    Public ReadOnly Property Key() As String Implements ICustomObject.Key
        Get

        End Get
    End Property

    Public Function DELETE() As Boolean Implements ICustomObject.DELETE

    End Function

    Public Function IsValid() As Boolean Implements ICustomObject.IsValid

    End Function

    Public Function Save() As Boolean Implements ICustomObject.Save

    End Function

    Public Function GetXML() As String Implements ICustomObject.GetXML

    End Function

    Public Function Load() As Boolean Implements ICustomObject.Load

    End Function

    Private Function CreateAlterModify() As String

    End Function

    Private Function IsKeyExists() As Boolean

    End Function

    Private Sub UpdateKey()

    End Sub

    Public ReadOnly Property Description() As String Implements ICustomObject.Description
        Get

        End Get
    End Property

    Public ReadOnly Property ID() As String Implements ICustomObject.ID
        Get

        End Get
    End Property

    Public ReadOnly Property Name() As String Implements ICustomObject.Name
        Get

        End Get
    End Property
End Class
