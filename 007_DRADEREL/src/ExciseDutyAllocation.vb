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
    ''' <summary>Duty quantity, rate and the duty amounts by kind, as the manufacturing excise dialog shows them.</summary>
    Public Property Quantity() As Decimal
    Public Property Rate() As Decimal
    Public Property BasicExciseDutyAmount() As Decimal
    Public Property CVDAmount() As Decimal
    Public Property SADAmount() As Decimal
    Public Property ADEAmount() As Decimal
    Public Property NCCDAmount() As Decimal
    Public Property ADHELCESSAmount() As Decimal

    ''' <summary>Guess: marks the current values as the committed ones before a popup edits them (nothing is tracked here).</summary>
    Public Sub AcceptChanges()
    End Sub
End Class
