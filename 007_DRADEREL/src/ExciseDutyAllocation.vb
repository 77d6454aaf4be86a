''' <summary>
''' One duty line of an excise allocation: the duty type and rate, the duty amount, the assessable
''' value and the duty per unit (an element of ExciseDutyAllocations).
''' </summary>
<Serializable()> _
Public Class ExciseDutyAllocation
    Implements BELMEVEL.IExciseDutyAllocation

    Public Property TraderDutyTypes() As String Implements BELMEVEL.IExciseDutyAllocation.TraderDutyTypes
    Public Property TraderRateOfDuty() As Decimal Implements BELMEVEL.IExciseDutyAllocation.TraderRateOfDuty
    Public Property ExciseDutyAmount() As Decimal Implements BELMEVEL.IExciseDutyAllocation.ExciseDutyAmount
    Public Property ExciseDutyAssessableValue() As Decimal Implements BELMEVEL.IExciseDutyAllocation.ExciseDutyAssessableValue
    Public Property ExciseDutyPerUnit() As Decimal Implements BELMEVEL.IExciseDutyAllocation.ExciseDutyPerUnit
    Public Property IsManufacturerDetails() As Boolean Implements BELMEVEL.IExciseDutyAllocation.IsManufacturerDetails
End Class
