Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The vouchers gallery (Alt+T) of the open company.</summary>
<Collection("Company")>
Public Class VoucherTests
    <Fact>
    Public Sub AltTListsTheVoucherTypesWhosePaymentEntryOpensTheVoucherWindowInTheMainWindow()
        Dim companies As New BELMEVEL.CompanyCollection
        companies.OpenCompany("HomeCo", True)
        Singleton.BELMEVELInstance = New TPlusPlusInstance(companies)
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            main.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {New Message, Keys.Alt Or Keys.T})
            Dim list As ListView = main.MdiChildren.OfType(Of TransactionForm)().Single().Controls.OfType(Of ListView)().Single()
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "Payment").Selected = True
            GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
            Assert.Equal("Payment", main.MdiChildren.Single(Function(f) f.GetType().Name = "frmVoucher" AndAlso f.Visible).Text)
        Finally
            main.Hide()
            main.Dispose()
            Singleton.BELMEVELInstance = Nothing
            companies.Dispose()
        End Try
    End Sub
End Class
