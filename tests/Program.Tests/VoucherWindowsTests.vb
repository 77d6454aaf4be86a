Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.Transaction

''' <summary>The voucher windows other than the accounting voucher window (012).</summary>
<Collection("Company")>
Public Class VoucherWindowsTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens a window of the open company, as a window of its own.</summary>
    Private Shared Sub WithCompany(ByVal test As Action)
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Try
            test()
        Finally
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheVoucherListShowsTheCompanysVouchers()
        db.Execute("HomeCo", "INSERT INTO Vouchers (EntityType, VoucherNumber, VoucherDate, Amount) VALUES ('Receipt', 'VL-1', '2026-12-01', 75)")
        WithCompany(Sub()
                        Using f As New frmEditVouchers()
                            f.Show()
                            Dim rows As DataTable = CType(CType(f.Controls.Find("grd", True).Single(), DataGridView).DataSource, DataTable)
                            Assert.Equal("Receipt", rows.Select("VoucherNumber = 'VL-1'").Single()("EntityType"))
                        End Using
                    End Sub)
    End Sub
End Class
