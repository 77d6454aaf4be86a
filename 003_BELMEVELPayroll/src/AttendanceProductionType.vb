''' <summary>
''' Represents an attendance or production type as a master entity derived from BaseMasterEntity. It
''' carries a name, an attendance type, a period type, a unit of measure and a parent of the same
''' interface type. Each instance constructor passes Nothing to the BaseMasterEntity constructor, so
''' none of them hands its view or row to the base. Persistence goes through the base entity members
''' it overrides: Delete, IsValid, Save, GetXML, LoadXML and GetView.
''' </summary>
<Serializable()> Public Class AttendanceProductionType
    Inherits BaseMasterEntity
    Implements IAttendanceProductionType


    ''' <summary>
    ''' A Shared constructor runs once for the type, before the first instance is created or any
    ''' shared member is used.
    ''' </summary>
    Shared Sub New()
    End Sub


    Public Sub New(ByVal _view As AttendanceProductionTypeView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub


    Public Sub New(ByVal _view As AttendanceProductionTypeView)
        MyBase.New(Nothing)
    End Sub


    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Chains to BaseMasterEntity.Dispose with the same flag, so the base's own disposal still
    ''' runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub


    Public ReadOnly Property View() As IAttendanceProductionTypeView _
        Implements IAttendanceProductionType.View
        Get
        End Get
    End Property


    Public ReadOnly Property RemoteID() As String
        Get
        End Get
    End Property


    Private Property AlterID() As Integer
        Get

        End Get
        Set(ByVal value As Integer)

        End Set
    End Property


    Public Property Name() As String Implements IAttendanceProductionType.Name
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property


    Public Property AttendanceType() As Enums.eAttendanceType Implements IAttendanceProductionType.AttendanceType
        Get
        End Get
        Set(ByVal Value As Enums.eAttendanceType)
        End Set
    End Property


    Public Property Parent() As IAttendanceProductionType Implements IAttendanceProductionType.Parent
        Get
        End Get
        Set(ByVal value As IAttendanceProductionType)

        End Set
    End Property


    Public Property PeriodType() As Enums.ePeriodType Implements IAttendanceProductionType.PeriodType
        Get
        End Get
        Set(ByVal Value As Enums.ePeriodType)
        End Set
    End Property


    Public Property Unit() As IUnitOfMeasure Implements IAttendanceProductionType.Unit
        Get
        End Get
        Set(ByVal value As IUnitOfMeasure)
        End Set
    End Property


    Public Property RefreshID() As eRefreshID
        Get
        End Get
        Set(ByVal value As eRefreshID)
        End Set
    End Property

    Public Overrides Sub Delete()
    End Sub


    Public Overrides Function IsValid() As Boolean
    End Function


    Public Overrides Overloads Sub Save()
    End Sub


    ''' <summary>
    ''' Declared Overloads but not Overrides, so a call made through a BaseMasterEntity reference
    ''' never reaches this SaveAs(String).
    ''' </summary>
    Public Overloads Sub SaveAs(ByVal newName As String)
    End Sub


    Public Overrides Function GetXML() As String
    End Function


    Public Overrides Function LoadXML(ByVal xml As String) As Boolean
    End Function


    Private Function InternalIsValid() As Boolean
    End Function


    Private Function InternalSave() As Boolean
    End Function


    Protected Overrides Function GetView() As IBaseView
    End Function

End Class
