' LeaveView is the list side of leave types: its DataView property queries LeaveMaster on each
' read, and it also carries the ILeaveView members that create and look up Leave entities. All
' three constructors pass Nothing, Nothing to the base.
Imports System.Xml.Serialization

<Serializable()> _
Public Class LeaveView
    Inherits BaseMasterView
    Implements ILeaveView


#Region " Methods "

    ''' <summary>The stored leave types (ID, LeaveName), by name: the screen's record list.</summary>
    Public Overrides ReadOnly Property DataView() As System.Data.DataView
        Get
            ' A new table is fetched on every read, so the list reflects the latest saves; the
            ' name column keeps its LeaveName heading rather than being aliased to Name.
            Return PayrollQuery.Table("SELECT LeaveID AS ID, LeaveName FROM LeaveMaster ORDER BY LeaveName").DefaultView
        End Get
    End Property

    Public Function CreateLeave() As ILeave Implements ILeaveView.CreateLeave
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity

    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
    End Function

    Public Function GetXML() As String

    End Function


#End Region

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

End Class
