''' <summary>
''' A payment entered with an earlier date than payments already saved (here from
''' Additional Cost of Purchase, Alt+T) moves their numbers on, so each payment keeps a number of its own.
''' </summary>
<Collection("Company")>
Public Class VoucherRenumberingTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ABackDatedPaymentMovesTheLaterPaymentsNumbersOn()
        Dim later As Date = Date.Today.AddDays(1)
        Dim laterNumber As Integer
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Porter', 260)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Petty Cash', 210)")
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                laterNumber = CInt(BELMEVEL.NumberingVoucher.GetNewVoucherNumber(later, 1))
                db.Execute("HomeCo", String.Format("INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Narration) VALUES (1, '{0:yyyy-MM-dd}', 'Payment', '{1}', 'Paid tomorrow')", later, laterNumber))
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Additional Cost of Purchase")
                CType(Field(f, "cboPaymentAccount"), ComboBox).Text = "Petty Cash"
                f.Controls.Find("meNarration", True).Single().Text = "Porter today"
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, "Porter")
                OtherVoucherWindowsTests.Enter(f, "grd", 1, 2, "25")
                CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
            End Sub))

        ' Today's payment takes the place tomorrow's had; tomorrow's moves on by one.
        Assert.Equal({laterNumber.ToString(), (laterNumber + 1).ToString()}, {"Porter today", "Paid tomorrow"}.Select(Function(n) CStr(db.Query("HomeCo", "SELECT VoucherNumber FROM Vouchers WHERE Narration = '" & n & "'").Rows(0)(0))).ToArray())
    End Sub
End Class
