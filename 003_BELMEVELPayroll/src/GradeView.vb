' GradeView is the list side of grades behind IGradeView, with members to create a Grade, fetch
' one by integer key and build one from a DataRow. Its three constructors take a load-all flag,
' nothing, or a filter string, and all pass Nothing, Nothing to the base.
Imports System.Xml.Serialization

<Serializable()> _
Public Class GradeView
    Inherits BaseMasterView
    Implements IGradeView

#Region " Constructores "

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing)
    End Sub


    Public Sub New()
        MyBase.New(Nothing, Nothing)

    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New(Nothing, Nothing)

    End Sub


#End Region


    Public Function CreateGrade() As IGrade Implements IGradeView.CreateGrade
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
    End Function

    Public Function GetXML() As String
    End Function
End Class
