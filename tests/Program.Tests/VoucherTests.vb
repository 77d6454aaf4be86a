' Checks that Alt+T's gallery lists Payment and that choosing it opens a visible voucher window
' titled Payment as a child of the main window.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The vouchers gallery (Alt+T) of the open company.</summary>
<Collection("Company")>
Public Class VoucherTests
    <Fact>
    Public Sub AltTListsTheVoucherTypesWhosePaymentEntryOpensTheVoucherWindowInTheMainWindow()
        WithMain(Sub(main)
                     OpenGalleryEntry(Of TransactionForm)(main, Keys.Alt Or Keys.T, "Payment")
                     Assert.Equal("Payment", main.MdiChildren.Single(Function(f) f.GetType().Name = "frmVoucher" AndAlso f.Visible).Text)
                 End Sub)
    End Sub
End Class
