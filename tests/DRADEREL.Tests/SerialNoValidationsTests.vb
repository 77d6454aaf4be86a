''' <summary>
''' Serial numbers of a voucher's lines checked in memory: one serial per unit, none twice for
''' the same item.
''' </summary>
Public Class SerialNoValidationsTests

    Private Shared Function Serials(ByVal ParamArray names() As String) As List(Of ISerialNumber)
        ' Each name becomes one SerialNumber, typed as ISerialNumber so the list can be assigned
        ' to a batch's SerialNos.
        Return names.Select(Function(n) CType(New SerialNumber(n), ISerialNumber)).ToList()
    End Function

    ''' <summary>
    ''' Builds one inventory line whose Quantity is the sum of its batches' quantities, so it passes
    ''' the quantity check unless a test overwrites Quantity afterwards; stockDetailID keeps two
    ''' lines of the same item apart.
    ''' </summary>
    Private Shared Function Line(ByVal item As String, ByVal stockDetailID As Integer, ByVal ParamArray batches() As BatchAllocation) As InventoryAllocation
        Dim alloc As New InventoryAllocation()
        alloc.StockItemName = item
        alloc.StockDetailID = stockDetailID
        For Each batch As BatchAllocation In batches
            alloc.BatchAllocations.Add(batch)
            alloc.Quantity += batch.Quantity
        Next
        Return alloc
    End Function

    Private Shared Function Batch(ByVal ParamArray names() As String) As BatchAllocation
        Dim b As New BatchAllocation()
        ' One unit per serial: Batch("S1", "S2") has quantity 2.
        b.Quantity = names.Length
        b.SerialNos = Serials(names)
        Return b
    End Function

    <Fact>
    Public Sub TheSameSerialTwiceForOneItemIsRefused()
        Dim lines As New InventoryAllocations()
        lines.Add(Line("Pump", 1, Batch("S1", "S2")))
        ' A second Pump line repeats S2 from the first.
        lines.Add(Line("Pump", 2, Batch("S2")))

        ' For inventory lines the duplicate is reported by throwing, not by returning True as with
        ' the accounting lines in the last test.
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Function() SerialNoValidations.HasDuplicateSerialNos(lines, "sl"))
        Assert.Equal("Cannot enter Duplicate Serial Nos for the same item on the same Invoice", ex.Message)
    End Sub

    <Fact>
    Public Sub TheSameSerialUnderDifferentItemsPasses()
        Dim lines As New InventoryAllocations()
        lines.Add(Line("Pump", 1, Batch("S1", "S2")))
        ' S1 appears under Pump and under Valve, and repeats are counted only within one item.
        lines.Add(Line("Valve", 2, Batch("S1")))

        Assert.False(SerialNoValidations.HasDuplicateSerialNos(lines, "sl"))
    End Sub

    <Fact>
    Public Sub ALineQuantityOtherThanItsBatchesIsRefused()
        Dim line1 As InventoryAllocation = Line("Pump", 1, Batch("S1", "S2"))
        ' Overwrites the 2 that Line summed from the batch, so the line claims 3 units against a
        ' batch of 2.
        line1.Quantity = 3
        Dim lines As New InventoryAllocations()
        lines.Add(line1)

        ' The quantity mismatch is also caught through HasDuplicateSerialNos and has its own
        ' message.
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Function() SerialNoValidations.HasDuplicateSerialNos(lines, "sl"))
        Assert.Equal("Mismatch between total Inventory Quantity and its total Batch Quantities", ex.Message)
    End Sub

    <Fact>
    Public Sub ManufacturingOutputSkipsTheDuplicateCheck()
        Dim lines As New InventoryAllocations()
        lines.Add(Line("Pump", 1, Batch("S1")))
        lines.Add(Line("Pump", 2, Batch("S1")))

        ' The same pair of lines would be refused with "sl"; with "mfgout" the call returns False.
        Assert.False(SerialNoValidations.HasDuplicateSerialNos(lines, "mfgout"))
    End Sub

    <Fact>
    Public Sub AccountingLinesReportARepeatedSerial()
        ' Accounting lines carry serials directly in SerialNos, with no batch, and are checked
        ' through an overload without the second argument.
        Dim first As New AccountingAllocation()
        first.StockItemName = "Pump"
        first.SerialNos = Serials("S1")
        Dim second As New AccountingAllocation()
        second.StockItemName = "Pump"
        second.SerialNos = Serials("S1")
        Dim lines As New AccountingAllocations()
        lines.Add(first)
        lines.Add(second)

        Assert.True(SerialNoValidations.HasDuplicateSerialNos(lines))
    End Sub

End Class
