Imports BELMEVEL.UI

''' <summary>An excise payment (012 frmExcisePymtRcptNew, voucher type 304) named by its type in the voucher list (012 frmEditVouchers).</summary>
<Collection("Company")>
Public Class ExcisePaymentTypeNameTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub ASavedExcisePaymentIsListedAsAnExcisePayment()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Duty Bank N', 220)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty N', 140)")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Excise Payment")
                                      CType(Field(f, "Cbo_PartyLedgerList"), ComboBox).Text = "Duty Bank N"
                                      f.Controls.Find("txt_Narration", True).Single().Text = "Duty named"
                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, "Excise Duty N")
                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 3, "75")
                                      VoucherJobsTests.Answering(Sub(d) d.Close(), Sub() CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick())

                                      Dim list As DataGridView = CType(OtherVoucherWindowsTests.OpenFromGallery(main, "frmEditVouchers").Controls.Find("grd", True).Single(), DataGridView)
                                      Dim row As DataGridViewRow = list.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells("Narration").Value) = "Duty named")
                                      Assert.Equal("Excise Payment", Convert.ToString(row.Cells("VoucherType").Value))
                                  End Sub)
    End Sub
End Class
