''' <summary>
''' Excise duty line holding the trader duty types and rate, the duty amount, the assessable value,
''' the per-unit duty and a manufacturer-details flag.
''' </summary>
Public Interface IExciseDutyAllocation

    Property TraderDutyTypes() As String
    Property TraderRateOfDuty() As Decimal
    Property ExciseDutyAmount() As Decimal
    Property ExciseDutyAssessableValue() As Decimal
    Property ExciseDutyPerUnit() As Decimal
    Property IsManufacturerDetails() As Boolean

End Interface
