''' <summary>
''' A measured unit of an inventory line (e.g. one roll or piece) with the serial numbers entered
''' for it.
''' </summary>
Public Interface IMeasurementUnit
    Property Name() As String
    Property SerialNos() As List(Of ISerialNumber)
End Interface
