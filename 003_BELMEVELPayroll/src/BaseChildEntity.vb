' Abstract base for entities kept as child rows under another entity. It adds IBaseChildEntity's
' save, validate, delete and XML members to BaseEntity, all Overridable so each derived child
' entity gives them their behavior. Both constructors take a view, and one also takes a data row,
' but neither keeps them; each only calls the BaseEntity constructor.
#Region " Imports "

Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.Xml.Linq

#End Region

#Region " BaseChildEntity class "

<Serializable()> _
Public MustInherit Class BaseChildEntity
    Inherits BaseEntity
    Implements IBaseChildEntity

#Region " Constructors "

    Protected Sub New(ByVal _view As BaseView, ByVal row As System.Data.DataRow)
        MyBase.New()

    End Sub

    Public Sub New(ByVal _view As BaseView)
        MyBase.New()

    End Sub

#End Region

#Region " Variables "

#End Region

#Region " Properties "


    ''' <summary>
    ''' Overrides the base property so that a child entity reports Nothing as its error list and
    ''' drops any list assigned to it.
    ''' </summary>
    Public Overrides Property ErrorMessages() As System.Collections.ArrayList
        Get
            Return Nothing
        End Get
        Set(ByVal value As System.Collections.ArrayList)

        End Set
    End Property
    Public Overloads Property IsDelete() As Boolean Implements IBaseChildEntity.IsDelete
#End Region

#Region " Methods "

    Public Overridable Sub Save(ByVal parentID As Integer) Implements IBaseChildEntity.Save

    End Sub

    Public Overridable Function IsValid() As Boolean Implements IBaseChildEntity.IsValid

    End Function

    Public Overridable Sub Delete() Implements IBaseChildEntity.Delete


    End Sub

    Public Overridable Function GetXML() As String Implements IBaseChildEntity.GetXML

    End Function

    Public Overridable Function LoadXML(ByVal doc As String) As Boolean Implements IBaseChildEntity.LoadXML

    End Function

    Public Overridable Function GetXElement() As XElement Implements IBaseChildEntity.GetXElement

    End Function

#End Region

End Class

#End Region
