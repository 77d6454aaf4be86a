''' <summary>
''' A voucher saved to, loaded from and deleted in the company database, and written to and
''' read from XML.
''' </summary>
<Collection("Database")>
Public Class VoucherTests

    ''' <summary>
    ''' The fixture is requested only so that xUnit sets up the shared company database before these
    ''' tests run; nothing is kept from it.
    ''' </summary>
    Public Sub New(ByVal fixture As CompanyDatabase)
    End Sub

    ''' <summary>
    ''' IsDeemedPositive carries the side of the line: True for a debit, False for a credit.
    ''' </summary>
    Private Shared Function Line(ByVal ledgerID As Integer, ByVal amount As Decimal, ByVal debit As Boolean) As AccountingAllocation
        Dim aa As New AccountingAllocation()
        aa.LedgerID = ledgerID
        aa.Amount = amount
        aa.IsDeemedPositive = debit
        Return aa
    End Function

    ''' <summary>
    ''' Builds an unsaved two-line journal with ledger 11 debited and ledger 12 credited; unequal
    ''' arguments give the unbalanced voucher of the last test.
    ''' </summary>
    Private Shared Function NewJournal(ByVal debit As Decimal, ByVal credit As Decimal) As Journal
        Dim j As New Journal()
        j.VoucherNumber = "J-1"
        j.VoucherDate = New Date(2026, 12, 15)
        j.Narration = "Owner's rent for December"
        ' The debit line is added first, so the tests below reach it as
        ' LIST_ACCOUNTINGALLOCATIONS(0).
        j.LIST_ACCOUNTINGALLOCATIONS.Add(Line(11, debit, True))
        j.LIST_ACCOUNTINGALLOCATIONS.Add(Line(12, credit, False))
        Return j
    End Function

    Private Shared Function Lines(ByVal v As GeneralVoucher) As String()
        ' Flattens each line to ledger:amount:side, for example "11:1500.00:True", so two
        ' vouchers' lines compare in order as one array.
        Return v.LIST_ACCOUNTINGALLOCATIONS.Cast(Of AccountingAllocation)().Select(Function(a) a.LedgerID & ":" & a.Amount.ToString("0.00") & ":" & a.IsDeemedPositive).ToArray()
    End Function

    <Fact>
    Public Sub AJournalLoadedBackByItsIDHasTheSameLinesAndTotals()
        Dim j As Journal = NewJournal(1500D, 1500D)
        ' Save assigns PrimaryKeyID, which GetVoucher then uses to read the journal back.
        j.Save()

        Dim loaded As Voucher = Voucher.GetVoucher(j.PrimaryKeyID)

        ' GetVoucher returns the base Voucher; IsType checks it came back as a Journal and returns
        ' it cast.
        Dim journal As Journal = Assert.IsType(Of Journal)(loaded)
        Assert.Equal(New String() {"11:1500.00:True", "12:1500.00:False"}, Lines(journal))
        ' TotalAmount(True) sums the debit lines and TotalAmount(False) the credit lines, 1500 on
        ' each side here.
        Assert.Equal(1500D, journal.LIST_ACCOUNTINGALLOCATIONS.TotalAmount(True))
        Assert.Equal(1500D, journal.LIST_ACCOUNTINGALLOCATIONS.TotalAmount(False))
        ' The voucher amount is 1500, not the 3000 of both lines added together.
        Assert.Equal(1500D, journal.Amount)
        Assert.Equal("Owner's rent for December", journal.Narration)
        Assert.Equal(New Date(2026, 12, 15), journal.VoucherDate)
    End Sub

    <Fact>
    Public Sub AnEntrysAllocationsAreSavedAndLoadedBackUnderIt()
        Dim j As Journal = NewJournal(1500D, 1500D)
        Dim debit As AccountingAllocation = CType(j.LIST_ACCOUNTINGALLOCATIONS(0), AccountingAllocation)
        ' Every kind of sub-allocation goes on the debit line only, so the credit line must come
        ' back with none.
        debit.List_BillAllocations.Add(New BillAllocation With {.Name = "INV-7", .BillType = eBillType.AgstRef, .Amount = 1500D, .BillDate = New Date(2026, 12, 1)})
        Dim category As New CategoryAllocation With {.Category = "Branches", .CategoryID = 3}
        ' The two cost centres, 1000 + 500, split the line's 1500.
        category.List_CostCentreAllocations.Add(New CostCentreAllocation With {.Name = "Pune", .Amount = 1000D})
        category.List_CostCentreAllocations.Add(New CostCentreAllocation With {.Name = "Delhi", .Amount = 500D})
        debit.List_CategoryAllocations.Add(category)
        debit.List_TaxBillAllocations.Add(New TaxBillAllocation With {.Name = "TDS-7", .Amount = 150D})
        ' Quantity 2 at rate 750 gives the 1500 amount, and the batch's quantity 2 matches the two
        ' serial numbers added to it.
        Dim item As New InventoryAllocation With {.StockItemID = 4, .Quantity = 2D, .Rate = 750D, .Amount = 1500D}
        Dim batch As New BatchAllocation With {.BatchName = "B-12", .GodownName = "Main", .Quantity = 2D}
        ' List_SerialNo is cast to SerialNumbers to reach its Add.
        CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber("SN-1"))
        CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber("SN-2"))
        item.List_BatchAllocations.Add(batch)
        debit.List_InventoryAllocations.Add(item)
        j.Save()
        ' The second save updates a voucher that is already stored, so it must replace its
        ' sub-allocations instead of adding copies; each Assert.Single below fails if a copy
        ' remains.
        j.Save()

        Dim lines As IAccountingAllocations = CType(Voucher.GetVoucher(j.PrimaryKeyID), Journal).LIST_ACCOUNTINGALLOCATIONS

        Dim bill As IBillAllocation = Assert.Single(lines(0).List_BillAllocations)
        Assert.Equal("INV-7:AgstRef:1500.00:2026-12-01", bill.Name & ":" & bill.BillType.ToString() & ":" & bill.Amount.ToString("0.00") & ":" & bill.BillDate.ToString("yyyy-MM-dd"))
        Dim loadedCategory As ICategoryAllocation = Assert.Single(lines(0).List_CategoryAllocations)
        Assert.Equal("Branches", loadedCategory.Category)
        ' Cost centres are expected back in the order they were added.
        Assert.Equal(New String() {"Pune:1000.00", "Delhi:500.00"}, loadedCategory.List_CostCentreAllocations.Cast(Of ICostCentreAllocation)().Select(Function(c) c.Name & ":" & c.Amount.ToString("0.00")).ToArray())
        Dim taxBill As ITaxBillAllocation = Assert.Single(lines(0).List_TaxBillAllocations)
        Assert.Equal("TDS-7:150.00", taxBill.Name & ":" & taxBill.Amount.ToString("0.00"))
        Dim loadedItem As InventoryAllocation = CType(Assert.Single(lines(0).List_InventoryAllocations), InventoryAllocation)
        Assert.Equal("4:2.00:750.00:1500.00", loadedItem.StockItemID & ":" & loadedItem.Quantity.ToString("0.00") & ":" & loadedItem.Rate.ToString("0.00") & ":" & loadedItem.Amount.ToString("0.00"))
        Dim loadedBatch As IBatchAllocation = Assert.Single(loadedItem.List_BatchAllocations)
        Assert.Equal("B-12:Main:2.00:SN-1,SN-2", loadedBatch.BatchName & ":" & loadedBatch.GodownName & ":" & loadedBatch.Quantity.ToString("0.00") & ":" & String.Join(",", loadedBatch.List_SerialNo.Cast(Of ISerialNumber)().Select(Function(n) n.Name)))
        Assert.Empty(lines(1).List_BillAllocations)
        Assert.Empty(lines(1).List_CategoryAllocations)
    End Sub

    <Fact>
    Public Sub NamesWithAnApostropheAreSavedAndLoadedBackAsTyped()
        Dim j As Journal = NewJournal(1500D, 1500D)
        Dim debit As AccountingAllocation = CType(j.LIST_ACCOUNTINGALLOCATIONS(0), AccountingAllocation)
        ' Names with apostrophes must come back exactly as typed, with no quote dropped or doubled
        ' on the way through the database.
        debit.List_TaxBillAllocations.Add(New TaxBillAllocation With {.Name = "Ravi's TDS", .Amount = 150D})
        Dim item As New InventoryAllocation With {.StockItemID = 4, .Quantity = 1D, .Rate = 1500D, .Amount = 1500D}
        Dim batch As New BatchAllocation With {.BatchName = "B-12", .GodownName = "Main", .Quantity = 1D}
        CType(batch.List_SerialNo, SerialNumbers).Add(New SerialNumber("Ravi's set"))
        item.List_BatchAllocations.Add(batch)
        debit.List_InventoryAllocations.Add(item)
        j.Save()

        Dim loaded As IAccountingAllocation = CType(Voucher.GetVoucher(j.PrimaryKeyID), Journal).LIST_ACCOUNTINGALLOCATIONS(0)
        Assert.Equal("Ravi's TDS", Assert.Single(loaded.List_TaxBillAllocations).Name)
        Dim loadedBatch As IBatchAllocation = Assert.Single(CType(Assert.Single(loaded.List_InventoryAllocations), InventoryAllocation).List_BatchAllocations)
        Assert.Equal("Ravi's set", Assert.Single(loadedBatch.List_SerialNo).Name)
    End Sub

    <Fact>
    Public Sub SavingAgainReplacesTheLinesSavedBefore()
        Dim j As Journal = NewJournal(1500D, 1500D)
        j.Save()
        ' The journal is loaded back and edited, so the next save is an update of the stored
        ' voucher.
        Dim loaded As Journal = CType(Voucher.GetVoucher(j.PrimaryKeyID), Journal)
        For Each aa As AccountingAllocation In loaded.LIST_ACCOUNTINGALLOCATIONS
            ' Both lines change together so the journal stays balanced at 900; an unbalanced
            ' journal is refused on save, as the last test shows.
            aa.Amount = 900D
        Next
        loaded.Save()

        ' Exactly two lines at 900 means the update replaced the earlier 1500 lines rather than
        ' adding beside them.
        Assert.Equal(New String() {"11:900.00:True", "12:900.00:False"}, Lines(CType(Voucher.GetVoucher(j.PrimaryKeyID), Journal)))
    End Sub

    <Fact>
    Public Sub DeletingAVoucherRemovesItAndItsLines()
        Dim j As Journal = NewJournal(1500D, 1500D)
        j.Save()

        j.Delete()

        ' GetVoucher returns Nothing for an ID that is no longer stored.
        Assert.Null(Voucher.GetVoucher(j.PrimaryKeyID))
        ' The ID is bound as @id, and no AccountingAllocations row may remain under it.
        Dim key As New Dictionary(Of String, Object) From {{"@id", j.PrimaryKeyID}}
        Assert.Equal(0, CInt(TPLUSPLUS.DB.ExecuteScalar("SELECT COUNT(*) FROM AccountingAllocations WHERE VouchersID = @id", key)))
    End Sub

    <Fact>
    Public Sub AVoucherReadFromItsXMLHasTheSameHeaderAndLines()
        Dim j As Journal = NewJournal(1500D, 1500D)
        ' An ampersand cannot appear unescaped in XML text, so this name checks that GetXML and
        ' LoadXML keep it as typed.
        j.LIST_ACCOUNTINGALLOCATIONS(0).LedgerName = "Rent & Rates"

        Dim copy As New Journal()
        Assert.True(copy.LoadXML(j.GetXML()))

        Assert.Equal(Lines(j), Lines(copy))
        Assert.Equal("Rent & Rates", copy.LIST_ACCOUNTINGALLOCATIONS(0).LedgerName)
        Assert.Equal("J-1", copy.VoucherNumber)
        Assert.Equal("Owner's rent for December", copy.Narration)
        Assert.Equal(New Date(2026, 12, 15), copy.VoucherDate)
    End Sub

    <Fact>
    Public Sub AnUnbalancedVoucherIsRefusedAndNotSaved()
        ' 1500 debit against 1000 credit.
        Dim j As Journal = NewJournal(1500D, 1000D)

        ' IsValid finds the mismatch before any save, and GetFirstError returns its code.
        Assert.False(j.IsValid())
        Assert.Equal("VoucherTotalsDoNotMatch", j.GetFirstError())
        Assert.Throws(Of ApplicationException)(Sub() j.Save())
        ' PrimaryKeyID is still 0, so the failed save assigned no key.
        Assert.Equal(0, j.PrimaryKeyID)
    End Sub

End Class
