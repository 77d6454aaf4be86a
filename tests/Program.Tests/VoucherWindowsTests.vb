' Opens each of the other voucher windows directly inside WithCompany and checks what it shows
' once loaded. The checks cover the voucher list's data, the POS window's header boxes, the
' memorized document list's amounts, and the layout of the stock journal, commission journal and
' additional cost of purchase. Every window is created in a Using block, so it is disposed even
' when an assertion fails.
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

    <Fact>
    Public Sub TheVoucherListShowsTheCompanysVouchers()
        db.Execute("HomeCo", "INSERT INTO Vouchers (EntityType, VoucherNumber, VoucherDate, Amount) VALUES ('Receipt', 'VL-1', '2026-12-01', 75)")
        WithCompany(Sub()
                        Using f As New frmEditVouchers()
                            f.Show()
                            ' The grid's DataTable is checked, not its cells, so a column the grid
                            ' hides still counts.
                            Dim rows As DataTable = CType(CType(f.Controls.Find("grd", True).Single(), DataGridView).DataSource, DataTable)
                            ' DataTable.Select filters by expression; Single fails when VL-1
                            ' appears twice or not at all.
                            Assert.Equal("Receipt", rows.Select("VoucherNumber = 'VL-1'").Single()("EntityType"))
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheStockJournalShowsItsHeaderAboveItsSourceAndDestinationGridsSideBySide()
        WithCompany(Sub()
                        Using f As New frmStockJournal("", 0)
                            f.Show()
                            Dim header As Control = f.Controls.Find("pnlTop", True).Single()
                            Dim source As Control = f.Controls.Find("grd1", True).Single(), destination As Control = f.Controls.Find("grd2", True).Single()
                            ' txtVoucherNo's parent, not the box itself, has to be a direct child
                            ' of pnlTop, so the box may sit in a nested container.
                            Assert.True(header.Controls.Contains(f.Controls.Find("txtVoucherNo", True).Single().Parent))
                            Assert.True(source.Width > 0 AndAlso destination.Width > 0)
                            ' RectangleToScreen brings controls with different parents into screen
                            ' coordinates; the source grid must start at or below the header's
                            ' bottom edge.
                            Assert.True(source.RectangleToScreen(source.ClientRectangle).Top >= header.RectangleToScreen(header.ClientRectangle).Bottom)
                            ' The source's right edge at or left of the destination's left edge
                            ' means side by side, source first.
                            Assert.True(source.RectangleToScreen(source.ClientRectangle).Right <= destination.RectangleToScreen(destination.ClientRectangle).Left)
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub ThePOSWindowLoadsWithItsInvoiceNumberDateGodownLedgerAndTaxBoxes()
        WithCompany(Sub()
                        Using f As New frmPOS("", 0)
                            f.Show()
                            ' Only children named txt… or dtp… are taken, in collection order, so
                            ' pnlTop must hold exactly these two, invoice number first.
                            Assert.Equal(New String() {"txtInvoiceNo", "dtp_VoucherDate"}, f.Controls.Find("pnlTop", True).Single().Controls.Cast(Of Control)().Select(Function(c) c.Name).Where(Function(n) n.StartsWith("txt") OrElse n.StartsWith("dtp")).ToArray())
                            ' The ledger box is disabled on load, while godown and tax class are
                            ' shown.
                            Assert.False(f.cbo_Ledger.Enabled)
                            Assert.True(f.cbo_Godown.Visible AndAlso f.cbo_VatTaxClass.Visible)
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheMemorizedDocumentListShowsEachMemorizedDocumentWithItsAmount()
        ' 1250.5 is stored so the list's formatting can be checked: thousands separator and two
        ' decimals give "1,250.50".
        db.Execute("HomeCo", "INSERT INTO MemorizedDocuments (DocumentName, RemindMe, HowOften, StartDate, VoucherID, TotalAmount) VALUES ('Office rent', 1, 'Every 2 Days', '2026-12-01', 3, 1250.5)")
        WithCompany(Sub()
                        Using f As New MemorizedDocumentList()
                            f.Show()
                            ' StartsWith lets the first cell hold more than the document name.
                            Dim row As DataGridViewRow = CType(f.Controls.Find("DataGridView1", True).Single(), DataGridView).Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value).StartsWith("Office rent"))
                            Assert.Equal("1,250.50", row.Cells(1).Value)
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheCommissionJournalLoadsAndShowsItsFieldsInTheGridPanelBesideTheSideBar()
        WithCompany(Sub()
                        Using f As New frmCommissionJournal("")
                            f.Show()
                            ' False searches only the form's own controls; index 0 in Controls is
                            ' the top of the z-order, which WinForms docks last.
                            Dim panel As Control = f.Controls.Find("pnl_grdContainer", False).Single()
                            Assert.Equal(0, f.Controls.IndexOf(panel))
                            Assert.Same(panel, f.Controls.Find("grd", True).Single().Parent)
                            Assert.Same(panel, f.Controls.Find("cboCurrency", True).Single().Parent)
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheAdditionalCostOfPurchaseOpensWithItsAccountsAboveItsGridAndNarrationBelow()
        WithCompany(Sub()
                        Using f As New frmAdditionalCostOfPurchase("")
                            f.Show()
                            Dim account As Control = f.Controls.Find("cboPaymentAccount", True).Single(), grid As Control = f.Controls.Find("grd", True).Single()
                            ' Vertical order: payment account above the grid, grid above the
                            ' narration.
                            Assert.True(account.Bottom <= grid.Top AndAlso grid.Bottom <= f.Controls.Find("meNarration", True).Single().Top)
                        End Using
                    End Sub)
    End Sub
End Class
