''' <summary>The commission journal (012 frmCommissionJournal) as it opens from the vouchers gallery (Alt+T): its expense box's list stays closed.</summary>
<Collection("Company")>
Public Class CommissionJournalOpeningListTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheExpenseLedgerListIsNotDroppedDownWhenTheJournalOpens()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Commission Opening List', 280)")
        Answering(Sub(d) d.Close(), Sub() ScreenDriving.WithMain(
            Sub(main)
                Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Commission Journal")
                Application.DoEvents()
                Assert.False(CType(Field(f, "cboExpenseLedger"), ComboBox).DroppedDown)
            End Sub))
    End Sub
End Class
