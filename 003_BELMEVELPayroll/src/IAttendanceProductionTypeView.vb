''' <summary>
''' IAttendanceProductionTypeView (members as its implementers declare them).
''' </summary>
Public Interface IAttendanceProductionTypeView
    Inherits IBaseMasterView
    Function CreateAttendanceProductionType() As IAttendanceProductionType
    Function GetXML() As String
End Interface
