' LocationView is the list side of locations: DataView reads the Location table afresh on each
' access, and the class also carries the ILocationView members that create and look up Location
' entities. All three constructors pass Nothing, Nothing to the base.
Imports System.Xml.Serialization

<Serializable()> _
Public Class LocationView
    Inherits BaseMasterView
    Implements ILocationView



#Region " Methods "

    ''' <summary>The stored locations (ID, Name), by name: the screen's record list.</summary>
    Public Overrides ReadOnly Property DataView() As System.Data.DataView
        Get
            ' The name column shares the table's name, so it is aliased to Name, with the key as
            ' ID, giving the same headings LoanView uses.
            Return PayrollQuery.Table("SELECT LocationID AS ID, Location AS Name FROM Location ORDER BY Location").DefaultView
        End Get
    End Property


    Public Function CreateLocation() As ILocation Implements ILocationView.CreateLocation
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
