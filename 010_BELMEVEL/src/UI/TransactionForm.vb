Namespace UI
    ''' <summary>
    ''' The main window's container of the vouchers gallery (payment, receipt, sales, purchase...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class TransactionForm
        Inherits Form

        Private Shared m_DefInstance As TransactionForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Private WithEvents lvVouchers As New ListView With {.Dock = DockStyle.Fill, .View = View.List, .MultiSelect = False}

        ''' <summary>Lists the company's voucher types (VoucherType rows), then the voucher list and the memorized vouchers (by their names) and the voucher windows no type's kind opens.</summary>
        Public Sub New()
            Text = "Transactions"
            Controls.Add(lvVouchers)
            FillVouchers()
        End Sub

        Private Sub FillVouchers()
            lvVouchers.Items.Clear()
            For Each row As DataRow In New DBHelper().GetDataTable("VoucherType").Rows
                lvVouchers.Items.Add(New ListViewItem(CStr(row("Name"))) With {.Tag = row("VoucherType_Id")})
            Next
            lvVouchers.Items.Add(New ListViewItem(GetType(BELMEVEL.Transaction.frmEditVouchers).Name) With {.Tag = GetType(BELMEVEL.Transaction.frmEditVouchers)})
            lvVouchers.Items.Add(New ListViewItem(GetType(BELMEVEL.Transaction.MemorizedDocumentList).Name) With {.Tag = GetType(BELMEVEL.Transaction.MemorizedDocumentList)})
            For Each name As String In WindowFactory.VoucherWindows
                lvVouchers.Items.Add(New ListViewItem(name) With {.Tag = name})
            Next
        End Sub

        ''' <summary>Opens the chosen voucher type's entry screen (double click or Enter).</summary>
        Private Sub lvVouchers_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles lvVouchers.ItemActivate
            If lvVouchers.SelectedItems.Count = 0 Then Exit Sub
            With lvVouchers.SelectedItems(0)
                If .Tag Is GetType(BELMEVEL.Transaction.MemorizedDocumentList) Then
                    RecallMemorizedVoucher(Date.Today)
                    Exit Sub
                End If
                If TypeOf .Tag Is String Then
                    WindowFactory.LoadVoucherWindow(.Text)
                    Exit Sub
                End If
                If TypeOf .Tag Is Type Then
                    Dim f As Form = CType(Activator.CreateInstance(CType(.Tag, Type)), Form)
                    f.MdiParent = MdiParent
                    f.Show()
                    Exit Sub
                End If
                WindowFactory.LoadVoucherEntry(.Text, "", CInt(.Tag), False, .Index, True)
            End With
        End Sub

        ''' <summary>The memorized voucher chosen in the memorized document list opens as a new voucher dated memorizeDate.</summary>
        Friend Sub RecallMemorizedVoucher(ByVal memorizeDate As Date)
            Using list As New BELMEVEL.Transaction.MemorizedDocumentList With {.MemorizeDate = memorizeDate}
                If list.ShowDialog(Me) <> DialogResult.OK OrElse list.VouchersID = 0 Then Exit Sub
                Dim f As New BELMEVEL.Transaction.frmVoucher(list.VouchersID, True, True, memorizeDate) With {.MdiParent = MdiParent}
                f.Show()
            End Using
        End Sub

        Public Shared Property DefInstance() As TransactionForm
            Get
                ' The gallery is read again each time it is asked for (Alt+T), so a voucher type made since is listed.
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New TransactionForm Else m_DefInstance.FillVouchers()
                Return m_DefInstance
            End Get
            Set(ByVal value As TransactionForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
