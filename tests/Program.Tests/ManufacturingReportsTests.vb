''' <summary>
''' The manufacturing reports (001) over an order and a manufacturing journal made in HomeCo through their windows:
''' order MO-21 for 10 Pine Desks (work in progress, dated today); a journal of 10 June 2027 makes 4 Pine Desks from
''' 12 Pine Boards at 50, so the desks cost 12 x 50 = 600.
''' </summary>
<Collection("Company")>
Public Class ManufacturingReportsTests
    ''' <summary>
    ''' The shared HomeCo database, into which the items, the godown and both vouchers are written.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub TheOrderComparisonSetsTheOrderAgainstWhatTheJournalsMadeOfItsItem()
        ' Execute takes several statements here. The godown is where the journal places the desks
        ' made, and Pine Board is the item consumed.
        db.Execute("HomeCo", "INSERT INTO tblGodown (Name) VALUES ('Joinery')", "INSERT INTO tblStockItem (Name) VALUES ('Pine Board')")
        ' Pine Desk is put under Finished Product so the order window offers it. The item cache is
        ' cleared next so the window rereads the items.
        db.Execute("HomeCo", "INSERT INTO tblStockItem (Name, Parentgroupid) SELECT 'Pine Desk', MAX(StockGroupID) FROM StockGroup WHERE Name = 'Finished Product'")
        BELMEVEL.Cache.CacheManager.RemoveCachedTables("NEWSTOCKITEMMASTER")
        Dim messages As New List(Of String)
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      ' The order is entered through combo box text, with no
                                      ' voucher number set, and is saved after validation.
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Order")
                                          CType(f.Controls.Find("cboStockItemName", True).Single(), ComboBox).Text = "Pine Desk"
                                          CType(f.Controls.Find("cboMOStatus", True).Single(), ComboBox).Text = "Work In Progress"
                                          f.Controls.Find("txtOrderNumber", True).Single().Text = "MO-21"
                                          f.Controls.Find("txtQuantity", True).Single().Text = "10"
                                          CType(f, ContainerControl).ValidateChildren()
                                          CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                      End Using
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Journal")
                                          f.Controls.Find("DTP_VoucherDate", True).Single().Text = "10/06/2027"
                                          CType(f.Controls.Find("cboProductList", True).Single(), ComboBox).Text = "Pine Desk"
                                          CType(f.Controls.Find("cboGodownList", True).Single(), ComboBox).Text = "Joinery"
                                          f.Controls.Find("txt_Qty", True).Single().Text = "4"
                                          ' Row 1 of grd1 gets the consumed item, quantity 12 and
                                          ' rate 50 in columns 11, 12 and 13.
                                          OtherVoucherWindowsTests.Enter(f, "grd1", 1, 11, "Pine Board")
                                          OtherVoucherWindowsTests.Enter(f, "grd1", 1, 12, "12")
                                          OtherVoucherWindowsTests.Enter(f, "grd1", 1, 13, "50")
                                          CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()
                                      End Using
                                      ' Each modal box raised while the report opens is closed and
                                      ' its message kept; the final assert requires there to be
                                      ' none.
                                      messages.AddRange(VoucherJobsTests.Answering(Sub(box) box.Close(),
                                                                                   Sub()
                                                                                       ' The comparison report is opened by its name, and
                                                                                       ' DoEvents lets it fill before the tree is read.
                                                                                       Using report As Form = InventoryReportsTests.Open("MfgOrderComparision")
                                                                                           Application.DoEvents()
                                                                                           Dim tv As DevExpress.XtraTreeList.TreeList = CType(Field(report, "tv"), DevExpress.XtraTreeList.TreeList)
                                                                                           ' The report's columns must carry these six captions
                                                                                           ' in this order.
                                                                                           Assert.Equal({"OrderNumber", "VouchersDate", "StockItemName", "Quantity", "ProducedQuantity", "ProducedAmount"}, tv.Columns.Cast(Of DevExpress.XtraTreeList.Columns.TreeListColumn)().Select(Function(c) c.Caption).ToArray())
                                                                                           ' Single requires exactly one node whose text is the
                                                                                           ' order number MO-21.
                                                                                           Dim row As DevExpress.XtraTreeList.Nodes.TreeListNode = tv.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)().Single(Function(n) n.Text = "MO-21")
                                                                                           ' Formatting with {n:0} drops decimals. The expected
                                                                                           ' values are 10 ordered, 4 produced, and an amount
                                                                                           ' of 600, which is the journal's 12 boards at 50
                                                                                           ' each.
                                                                                           Assert.Equal("Pine Desk 10 4 600", String.Format("{0} {1:0} {2:0} {3:0}", row.GetValue(2), row.GetValue(3), row.GetValue(4), row.GetValue(5)))
                                                                                       End Using
                                                                                   End Sub))
                                  End Sub)
        Assert.Empty(messages)
    End Sub
End Class
