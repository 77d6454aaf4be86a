''' <summary>
''' IAttendanceProductionType (members as its implementers declare them).
''' </summary>
Public Interface IAttendanceProductionType
    Inherits IBaseMasterEntity
    ReadOnly Property View() As IAttendanceProductionTypeView
    Property Name() As String
    Property AttendanceType() As Enums.eAttendanceType
    Property Parent() As IAttendanceProductionType
    Property PeriodType() As Enums.ePeriodType
    Property Unit() As IUnitOfMeasure
End Interface
