''' <summary>
''' Lists AttendanceProductionType entities on top of BaseMasterView. It adds a factory for new
''' instances, the primary-key lookup, the row-to-entity mapping and an XML export reached through
''' IAttendanceProductionTypeView.
''' </summary>
<Serializable()> Public Class AttendanceProductionTypeView
    Inherits BaseMasterView
    Implements IAttendanceProductionTypeView


    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing, bLoadAllData)
    End Sub


    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub


    Public Sub New(ByVal sFilter As String)
        ' Only Nothing table and key names reach BaseMasterView here, and the filter string is not
        ' passed on, so the base is built the same way as in the parameterless constructor.
        MyBase.New(Nothing, Nothing)
    End Sub

    Public Function CreateAttendanceProductionType() As IAttendanceProductionType _
        Implements IAttendanceProductionTypeView.CreateAttendanceProductionType

    End Function


    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity _
        Implements IBaseMasterView.GetByPrimaryKey
    End Function


    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
    End Function


    ''' <summary>
    ''' This implements IAttendanceProductionTypeView.GetXML, so callers holding only that interface reach it.
    ''' </summary>
    Public Function GetXML() As String Implements IAttendanceProductionTypeView.GetXML
    End Function
End Class
