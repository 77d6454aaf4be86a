' Grade models a grade record of the payroll master data behind the IGrade contract. It offers a
' Name, a read-only RemoteID and a typed view, and it fits into the BaseMasterEntity cycle of
' validating, saving, deleting and loading XML. It can be built from a GradeView with a DataRow,
' from a GradeView alone, or with no arguments, and each of these constructors hands Nothing to
' the base constructor.
#Region " Imports "

Imports System.Xml.Serialization
Imports System.Xml

#Region "WCL"
Imports DORLEVIA
#End Region

#End Region

<Serializable()> _
Public Class Grade
    Inherits BaseMasterEntity
    Implements IGrade


    Shared Sub New()

    End Sub

#Region " Dispose "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Shadows hides the inherited View, so code holding a Grade sees the IGradeView type while
    ''' code holding the base type still reaches the base member.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IGradeView Implements IGrade.View
        Get
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IGrade.RemoteID
        Get
        End Get
    End Property

    Private Property AlterID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    Public Property Name() As String Implements IGrade.Name
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

#End Region

#Region " Methods "

    Public Overrides Sub Delete()

    End Sub

    Public Overrides Function IsValid() As Boolean
    End Function

    Public Overrides Sub Save()
    End Sub

    Public Sub SaveAs(ByVal newName As String) Implements IGrade.SaveAs
    End Sub

    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function

    Private Function InternalIsValid() As Boolean


    End Function


    Private Function InternalSave() As Boolean


    End Function

#End Region

#Region " Constructors "

    Public Sub New(ByVal _view As GradeView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub

    Public Sub New(ByVal _view As GradeView)
        MyBase.New(Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing)
    End Sub


#End Region

#Region " Get View "
    Protected Overrides Function GetView() As IBaseView

    End Function
#End Region


End Class
