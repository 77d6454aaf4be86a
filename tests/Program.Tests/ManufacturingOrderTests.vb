Imports BELMEVEL.UI

''' <summary>The manufacturing order window (012 frmManufacturingProcessOrder), opened from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class ManufacturingOrderTests
    <Fact>
    Public Sub TheManufacturingOrderOpensFromTheGalleryWithTheOrdersFields()
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Using f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Manufacturing Order")
                                          Dim shown As String() = {"txtVoucherNo", "DTP_VoucherDate", "txtOrderNumber", "cboStockItemName", "txtQuantity", "cboRoutingName", "cboMOStatus", "txtBatchName", "txtExpiryDays", "txt_Narration"}.Where(Function(n) f.Controls.Find(n, True).Any(Function(c) c.Visible)).ToArray()
                                          Assert.Equal(10, shown.Length)
                                      End Using
                                  End Sub)
    End Sub
End Class
