''' <summary>
''' IAttendanceProductionTypeView (members as its implementers declare them).
''' </summary>
Public Interface IAttendanceProductionTypeView
    Inherits IBaseMasterView
    Function CreateAttendanceProductionType() As IAttendanceProductionType
End Interface
