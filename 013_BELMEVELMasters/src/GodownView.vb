' Holds the collection of godowns and creates Godown entities bound to itself. CreateGodown is how
' callers get a new godown that shares this view.
Imports BELMEVEL.Interfaces

<Serializable()> _
Public Class GodownView
    Inherits BaseMasterView
    Implements IGodownView

#Region " Constructors "

    Public Sub New(ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing)



    End Sub
    Public Sub New()

        ' The parameterless form is the same as passing False for bLoadAllData.
        Me.New(False)

    End Sub
    Public Sub New(ByVal sFilter As String)

        MyBase.New(sFilter, Nothing)



    End Sub

#End Region

#Region " Public Methods "

    Public Function CreateGodown() As IGodown Implements IGodownView.CreateGodown

        ' Passes Me, so the new godown reads its base view from this collection.
        Return New BELMEVEL.Masters.Godown(Me)

    End Function

    Public Overrides Function GetByPrimaryKey(ByVal ID As Integer) As IBaseEntity



    End Function
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity


    End Function

    Public Function GetXML() As String

        Return ""


    End Function

#End Region

#Region " Protected Properties And Methods "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity


    End Function

#End Region

End Class
