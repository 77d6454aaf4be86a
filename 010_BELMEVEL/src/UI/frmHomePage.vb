' A home-page form that renders its content as HTML in an embedded browser. On load, it fills the
' view list, rebuilds the common-task items, and then refreshes the page data. A refresh empties
' the shared pageHtml buffer, sets the period label, and appends a recent-vouchers section and
' then any due memorized vouchers. LoadWebpage then hands the finished buffer to the browser.
' Because each section appends to the one buffer, the clear must come first and LoadWebpage must
' come last.
Namespace UI

    <ColorScheme(ENUM_COLORSCHEME.ThemeDefault)> _
    Friend Class frmHomePage
        Implements IHelp
        Implements IWindowID

#Region "Constructor"
        ''' <summary>The page the browser shows: the company's period, recent vouchers and tasks.</summary>
        Private pageHtml As New System.Text.StringBuilder

        ''' <summary>
        ''' InitializeComponent creates the designer controls, so it must run before any code
        ''' touches cboView, wb or the labels.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

#End Region

#Region "HomePage events"

        Public Sub frmHomePage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            LoadForm()
        End Sub

        ''' <summary>
        ''' Friend, so other code in the assembly can rebuild the page. The view list is cleared
        ''' before the names are added, so repeated calls do not duplicate entries.
        ''' </summary>
        Friend Sub LoadForm()
            cboView.Items.Clear()
            cboView.Items.AddRange(GetHomePageViewNames())
            ShowCommonTasksForNewCompany()
            RefreshHomePageViewData()
        End Sub

        Private Sub frmHomePage_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub frmHomePage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        End Sub

#Region "reminder moving"

        Private Sub pnlTopBar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        End Sub

        Private Sub pnlLeftBar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        End Sub

        Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        End Sub

#End Region

#End Region

#Region "Web Browser Handling"

        Private Sub wb_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        End Sub

        ''' <summary>
        ''' Re-renders the current buffer without querying again, unlike RefreshHomePageViewData,
        ''' which rebuilds the buffer first.
        ''' </summary>
        Private Sub RefreshHomePageView(Optional ByVal documentLoading As Boolean = False)
            LoadWebpage()
        End Sub

        Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        End Sub

#End Region

#Region "New Web Browser Handling"

        Private Sub wb_InternalNavigate(ByVal sender As Object, ByVal sURL As String)
        End Sub

#End Region

        Public Sub ShowCustomizePopup(ByVal WID As String, ByVal e As Object)
        End Sub

        Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub lnkCustomize_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        End Sub

        Private Sub OnTimerTasksA2(ByVal sender As Object, ByVal e As System.EventArgs)
        End Sub

#Region "Background Worker"

        Private Sub BackgroundHomePageWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        End Sub

        Private Sub BackgroundHomePageWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        End Sub

#End Region

        Private Sub cboView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End Sub

        Private Sub lnkTaskView_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        End Sub

        ''' <summary>
        ''' Re-queries the data and rebuilds the whole page.
        ''' </summary>
        Private Sub lnkRefresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRefresh.LinkClicked
            RefreshHomePageViewData()
        End Sub

#Region "HomePage Common Tasks"

        ''' <summary>
        ''' The Case strings match the values given when the items are added in
        ''' ShowCommonTasksForNewCompany. A tag that matches neither case does nothing.
        ''' </summary>
        Private Sub xpCommonTasks_ItemClick(ByVal sender As System.Object, ByVal item As Dashboard.Windows.Forms.TaskItem) Handles xpCommonTasks.ItemClick
            Select Case item.Tag
                Case "Backup"
                    WindowFactory.ShowBackupWindow()
                Case "Calendar"
                    ' Each click opens a new calendar window as a child of this form's MDI parent.
                    Dim f As New frmCalendar With {.MdiParent = Me.MdiParent}
                    f.Show()
            End Select
        End Sub

#End Region

#Region "Remove Previous User Entry after a few seconds"

        Private Sub RemovePreviousUserEntry()
        End Sub
#End Region

        Private Sub lnkChangeUser_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        End Sub

        ''Load the webpage
        Private Sub LoadWebpage()
            ' Wraps the buffer in an html and body shell and assigns it to DocumentText, which
            ' makes the browser load the string. The buffer is left intact here, so calling this
            ' again shows the same content.
            wb.DocumentText = "<html><body style='font-family:Tahoma;font-size:9pt'>" & pageHtml.ToString() & "</body></html>"
        End Sub

        Public Sub RefreshListOfCompanies()
        End Sub

#Region "Show Recent Vouchers"

        Private Sub StartRemindersThread()
        End Sub

        Private Sub SetRecentVouchersHeight()
        End Sub

        ''' <summary>
        ''' Builds the recent-vouchers section from the ten newest non-cancelled vouchers. They are
        ''' ordered by date and, within a date, by the higher voucher ID first. The connection
        ''' string is the provider and the database name joined together.
        ''' </summary>
        Public Sub RecentVouchersList()
            Dim rs As New ADODB.Recordset
            ' COALESCE picks the type name from VoucherType, then from VoucherTypes, and falls
            ' back to the raw EntityType. For example, with no VoucherType match and a
            ' VoucherTypes name of "Sales", the row shows "Sales".
            rs.Open("SELECT TOP 10 v.VoucherDate, v.VoucherNumber, COALESCE(t.Name, vt.Name, v.EntityType) AS VoucherType, v.PartyName, v.Amount FROM Vouchers v LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID LEFT JOIN VoucherTypes vt ON vt.VoucherTypesID = v.VoucherTypesID WHERE v.IsCancelled = 0 ORDER BY v.VoucherDate DESC, v.VouchersID DESC", GetDestinationProvider() & GetDatabase())
            ' EOF straight after Open means the query returned no rows.
            If rs.EOF Then
                FillEmptyRecentVouchersList()
            Else
                FillRecentVouchersList(rs)
            End If
            rs.Close()
        End Sub

        Private Function QueryBlocks(ByVal sVouchersID As String) As String
            Return Nothing
        End Function

        ''' <summary>
        ''' Appends a placeholder section in place of the table and blanks the last-entry label.
        ''' </summary>
        Private Sub FillEmptyRecentVouchersList()
            pageHtml.Append("<h3>Recent Vouchers</h3><p>No vouchers have been entered yet.</p>")
            lblLastEntry.Text = ""
        End Sub

#End Region

        ''' <summary>
        ''' Expects rs to be positioned on its first row. That row is the newest voucher because of
        ''' the query's ordering, so it supplies the last-entry label. The enc helper turns DBNull
        ''' into an empty string and HTML-encodes text before it enters the page.
        ''' </summary>
        Private Sub FillRecentVouchersList(ByVal rs As ADODB.Recordset)
            Dim enc = Function(v As Object) System.Net.WebUtility.HtmlEncode(If(IsDBNull(v), "", CStr(v)))
            pageHtml.Append("<h3>Recent Vouchers</h3><table><tr><th>Date</th><th>Voucher</th><th>No.</th><th>Party</th><th>Amount</th></tr>")
            lblLastEntry.Text = "Last Entry: " & If(IsDBNull(rs.Fields("VoucherType").Value), "", CStr(rs.Fields("VoucherType").Value)) & " " & If(IsDBNull(rs.Fields("VoucherNumber").Value), "", CStr(rs.Fields("VoucherNumber").Value))
            Do While Not rs.EOF
                ' Dates that pass IsDate are shown as dd-MMM-yyyy and other values as blank.
                ' Numeric amounts get two decimals, so 1234.5 becomes "1234.50", and non-numeric
                ' amounts are left blank.
                pageHtml.Append("<tr><td>" & If(IsDate(rs.Fields("VoucherDate").Value), Format(CDate(rs.Fields("VoucherDate").Value), "dd-MMM-yyyy"), "") & "</td><td>" & enc(rs.Fields("VoucherType").Value) & "</td><td>" & enc(rs.Fields("VoucherNumber").Value) &
                                "</td><td>" & enc(rs.Fields("PartyName").Value) & "</td><td align='right'>" & If(IsNumeric(rs.Fields("Amount").Value), Format(CDec(rs.Fields("Amount").Value), "0.00"), "") & "</td></tr>")
                ' The loop ends with the recordset at EOF. The caller then closes it.
                rs.MoveNext()
            Loop
            pageHtml.Append("</table>")
        End Sub

        ''' <summary>
        ''' Setting Length to 0 empties the buffer, so sections from an earlier refresh do not pile
        ''' up.
        ''' </summary>
        Friend Sub RefreshHomePageViewData()
            pageHtml.Length = 0
            Dim period As DataTable = New DBHelper().GetDataTable("tblAccountingPeriods")
            ' Only the first period row is used. If the table is empty, the label keeps its
            ' previous text.
            If period.Rows.Count > 0 Then lblPeriod.Text = CStr(period.Rows(0)("FiscalPeriod"))
            ' The call order fixes the page order: recent vouchers come first, then memorized
            ' vouchers.
            RecentVouchersList()
            DisplayMemorisedVouchers()
            LoadWebpage()
        End Sub

#Region "Cash Flow"
        Private Sub DisplayCashFlow()
        End Sub
#End Region

#Region "DisplayCashBankBalance"
        Private Sub DisplayCashBankBalance()
        End Sub
#End Region

#Region "DisplayOutstandingRecv"
        Private Sub DisplayOutstandingRecv()
        End Sub
#End Region

#Region "DisplayOutstandingPay"
        Private Sub DisplayOutstandingPay()
        End Sub
#End Region

#Region "DisplayVendorsToPayToday"
        Private Sub DisplayVendorsToPayToday()
        End Sub

#End Region

#Region "DisplayOverdueCustomersAccountList"
        Private Sub DisplayOverdueCustomersAccountList()
        End Sub

#End Region

#Region "DisplayInventoryReorderPoint"
        Private Sub DisplayInventoryReorderPoint()
        End Sub

#End Region

#Region "DisplaySalesOrdersReadyForInvoicing"
        Private Sub DisplaySalesOrdersReadyForInvoicing()
        End Sub

#Region "DisplayMemorisedVouchers"
        ''' <summary>The memorized vouchers whose reminder is due (their next date today or before), with their amounts.</summary>
        Private Sub DisplayMemorisedVouchers()
            ' Keeps rows whose RemindMe is non-null and true and whose StartDate is today or
            ' earlier. The null test runs before CBool through AndAlso. A row dated yesterday with
            ' RemindMe True is kept, and one dated tomorrow is dropped.
            Dim due As DataRow() = New BELMEVEL.Transaction.ReminderDate().GetMemorizedData().Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("RemindMe")) AndAlso CBool(r("RemindMe")) AndAlso CDate(r("StartDate")) <= Date.Today).ToArray()
            ' With nothing due, the whole section, heading included, is left off the page.
            If due.Length = 0 Then Exit Sub
            pageHtml.Append("<h3>Memorized Vouchers</h3><table><tr><th>Document</th><th>Due</th><th>Amount</th></tr>")
            For Each r As DataRow In due
                ' The document name is HTML-encoded. The amount passes through CheckNullDecimal
                ' before being formatted to two decimals.
                pageHtml.Append("<tr><td>" & System.Net.WebUtility.HtmlEncode(CStr(r("DocumentName"))) & "</td><td>" & Format(r("StartDate"), "dd-MMM-yyyy") & "</td><td align='right'>" & Format(CheckNullDecimal(r("TotalAmount")), "0.00") & "</td></tr>")
            Next
            pageHtml.Append("</table>")
        End Sub
#End Region

#Region "DisplayFavouriteLedgers"
        Private Sub DisplayFavouriteLedgers()
        End Sub

#End Region

#End Region

#Region "ShowCommonTasks"

        ''' <summary>
        ''' Clearing first means each LoadForm leaves exactly these two items. Their second
        ''' arguments are the tags matched in xpCommonTasks_ItemClick.
        ''' </summary>
        Private Sub ShowCommonTasksForNewCompany()
            xpCommonTasks.TaskItems.Clear()
            xpCommonTasks.TaskItems.Add(New Dashboard.Windows.Forms.TaskItem("Backup company data", "Backup", True, True, "Back up the company's data"))
            xpCommonTasks.TaskItems.Add(New Dashboard.Windows.Forms.TaskItem("Calendar", "Calendar", True, True, "Appointments and reminders"))
        End Sub

#End Region

#Region "Help"
        Public Sub HelpTopic() Implements IHelp.HelpTopic
        End Sub

        Public Sub Keyword() Implements IHelp.Keyword
        End Sub
#End Region

#Region "IWindow"
        ''' <summary>
        ''' A fixed ID, "HOMEPAGE", through which this window is identified by IWindowID.
        ''' </summary>
        Public Function GetWindowID() As String Implements IWindowID.GetWindowID
            Return "HOMEPAGE"
        End Function
#End Region

        Private Sub SaveHomePageSettings()
        End Sub

        Private Function GetFavouriteLedgers() As DataTable
            Return Nothing
        End Function

        Private Sub LayoutHomepage()
        End Sub

    End Class
End Namespace
