''' <summary>
''' A stock journal or physical stock entered with an earlier date than ones of its
''' type already saved (from the vouchers gallery, Alt+T) moves their numbers on, so each voucher of
''' the type keeps a number of its own in date order.
''' </summary>
<Collection("Company")>
Public Class OtherVoucherRenumberingTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Saves a voucher of the type dated tomorrow (as numbered then), enters one dated today in the
    ''' window (fill) and gives both numbers: today's first, then tomorrow's.
    ''' </summary>
    Private Function NumbersAfterABackDatedOne(ByVal window As String, ByVal typeID As Integer, ByVal entity As String, ByVal fill As Action(Of Form), ByRef laterNumber As Integer) As String()
        Dim later As Date = Date.Today.AddDays(1)
        Dim number As Integer
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                number = CInt(BELMEVEL.NumberingVoucher.GetNewVoucherNumber(later, typeID))
                db.Execute("HomeCo", String.Format("INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Narration) VALUES ({0}, '{1:yyyy-MM-dd}', '{2}', '{3}', 'Renumber tomorrow')", typeID, later, entity, number))
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, window)
                fill(f)
                CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
            End Sub))
        laterNumber = number
        Return {"Renumber today", "Renumber tomorrow"}.Select(Function(n) CStr(db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers WHERE VoucherTypesID = " & typeID & " AND (Narration = '" & n & "' OR Reference = '" & n & "')").Rows(0)(0))).ToArray()
    End Function

    <Fact>
    Public Sub ABackDatedStockJournalMovesTheLaterJournalsNumberOn()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Renumber Rod')", "INSERT INTO tblGodown (Name) VALUES ('Renumber Store')")
        Dim laterNumber As Integer
        Dim numbers As String() = NumbersAfterABackDatedOne("Stock Journal", 23, "StockJournal",
            Sub(f)
                f.Controls.Find("txt_ReferenceNo", True).Single().Text = "Renumber today"
                OtherVoucherWindowsTests.Enter(f, "grd1", 4, 1, "Renumber Rod")
                OtherVoucherWindowsTests.Enter(f, "grd1", 4, 2, "Renumber Store")
                OtherVoucherWindowsTests.Enter(f, "grd1", 4, 6, "2")
                OtherVoucherWindowsTests.Enter(f, "grd1", 4, 7, "40")
            End Sub, laterNumber)
        Assert.Equal({laterNumber.ToString(), (laterNumber + 1).ToString()}, numbers)
    End Sub

    <Fact>
    Public Sub ABackDatedPhysicalStockTakesTheNumberOfItsOwnTypeAndMovesTheLaterOnesOn()
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name) VALUES ('Renumber Bag')", "INSERT INTO tblGodown (Name) VALUES ('Renumber Yard')")
        Dim laterNumber As Integer
        Dim numbers As String() = NumbersAfterABackDatedOne("Physical Stock", 13, "PhysicalStock",
            Sub(f)
                f.Controls.Find("txt_Narration", True).Single().Text = "Renumber today"
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 2, "Renumber Bag")
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 3, "Renumber Yard")
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 7, "3")
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 8, "90")
            End Sub, laterNumber)
        Assert.Equal({laterNumber.ToString(), (laterNumber + 1).ToString()}, numbers)
    End Sub
End Class
