' Builds the StockCo company once per run and provides the helpers the report tests share. These
' open the program's main window over StockCo, open a report as the gallery does, answer modal
' dialogs through timers, and flatten grid rows into strings. CreateCompany inserts the ledgers
' and two stock items, fills Ids from their names, then saves six vouchers through Save. Tests
' open a report, check its rows against hand-worked figures, and press F12 through Customize to
' change options and check again. Other tests cover filtering, e-mail and print preview, letters
' written as XML, and year end into a new company database.
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports DRADEREL

''' <summary>
''' The inventory and statutory reports opened as the reports gallery (Alt+R) opens them, over a company of their own
''' (StockCo): stock items with opening balances and vouchers with item lines saved through 007's
''' voucher classes. The figures below are worked by hand:
''' Widget A: opening 20 @ 40 (800), bought 10 @ 50 (500), sold 4 @ 80; average cost 1300 / 30.
''' Gadget B: opening 10 @ 90 (900), bought 5 @ 100 (500), sold 2 @ 200; average cost 1400 / 15.
''' Orders: sales order 10 Widget A @ 80, purchase order 6 Gadget B @ 100.
''' January 2027, not billed: delivery note 3 Widget A @ 80, receipt note 2 Gadget B @ 100.
''' </summary>
<Collection("Company")>
Public Class InventoryReportsTests
    ''' <summary>
    ''' Lazy runs CreateCompany at most once, however many test classes construct this one. If it
    ''' threw, reading Value throws again.
    ''' </summary>
    Friend Shared ReadOnly Setup As New Lazy(Of Boolean)(AddressOf CreateCompany)
    Friend Shared db As CompanyDatabaseFixture
    ''' <summary>
    ''' Ledger and item names share one map, so the two name sets must stay distinct.
    ''' </summary>
    Friend Shared ReadOnly Ids As New Dictionary(Of String, Integer)

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' Must come before Setup.Value, because CreateCompany reads db.
        db = fixture
        Assert.True(Setup.Value)
    End Sub

    Private Shared Function CreateCompany() As Boolean
        db.CreateCompanyDatabase("StockCo")
        ' Each pair is a ledger name and its parent group id as text, parsed by CInt below.
        For Each l As String() In {({"Cash", "210"}), ({"Customer Alpha", "200"}), ({"Supplier Beta", "160"}), ({"Sales", "230"}), ({"Purchases", "240"})}
            db.ExecuteWith("StockCo", "INSERT INTO LEDGER (Name, ParentID) VALUES (@p0, @p1)", l(0), CInt(l(1)))
        Next
        ' Opening stock in one multi-row insert: Widget A 20 @ 40 = 800, Gadget B 10 @ 90 = 900.
        db.ExecuteWith("StockCo", "INSERT INTO tblStockItem (Name, Openingbalance, Openingrate, Openingvalue) VALUES (@p0, 20, 40, 800), (@p1, 10, 90, 900)", "Widget A", "Gadget B")
        ' Ids is filled only after both inserts, because Save looks ledgers and items up by name.
        For Each r As DataRow In db.Query("StockCo", "SELECT ID, Name FROM LEDGER UNION ALL SELECT ID, Name FROM tblStockItem").Rows
            Ids(r("Name").ToString()) = CInt(r("ID"))
        Next
        ' The vouchers are saved while StockCo is the program's open company.
        WithCompany(Sub()
                        ' Items follow in triples of name, quantity and rate. P-1 comes to 10 @ 50
                        ' + 5 @ 100 = 1,000.
                        Save(New PurchaseVoucher, 6, "P-1", New Date(2026, 12, 5), "Supplier Beta", "Purchases", True, "Widget A", 10D, 50D, "Gadget B", 5D, 100D)
                        Save(New SalesVoucher, 5, "S-1", New Date(2026, 12, 10), "Customer Alpha", "Sales", False, "Widget A", 4D, 80D, "Gadget B", 2D, 200D)
                        Save(New SalesVoucher, 21, "SO-1", New Date(2026, 12, 8), "Customer Alpha", "Sales", False, "Widget A", 10D, 80D)
                        Save(New PurchaseVoucher, 14, "PO-1", New Date(2026, 12, 3), "Supplier Beta", "Purchases", True, "Gadget B", 6D, 100D)
                        Save(New SalesVoucher, 10, "DN-1", New Date(2027, 1, 5), "Customer Alpha", "Sales", False, "Widget A", 3D, 80D)
                        Save(New PurchaseVoucher, 17, "RN-1", New Date(2027, 1, 6), "Supplier Beta", "Purchases", True, "Gadget B", 2D, 100D)
                    End Sub)
        ' True lets the constructor's Assert.True confirm that setup finished.
        Return True
    End Function

    ''' <summary>
    ''' Saves a voucher of type typeId: the party's line against the stock ledger's line (a debit when
    ''' inward), which holds the item lines: item name, quantity, rate.
    ''' </summary>
    Friend Shared Sub Save(ByVal v As GeneralVoucher, ByVal typeId As Integer, ByVal number As String, ByVal dated As Date, ByVal party As String, ByVal ledger As String, ByVal inward As Boolean, ByVal ParamArray items() As Object)
        v.VoucherTypeID = typeId
        v.VoucherNumber = number
        v.VoucherDate = dated
        v.PartyName = party
        ' The stock line's sign follows inward, and its amount grows as item lines are added.
        Dim stock As New AccountingAllocation With {.LedgerID = Ids(ledger), .IsDeemedPositive = inward}
        ' Step 3 walks the triples; items must come in whole triples, or items(i + 1) goes out of
        ' range.
        For i As Integer = 0 To items.Length - 1 Step 3
            ' Quantity × rate, e.g. 4 × 80 = 320 for S-1's Widget A line.
            Dim amount As Decimal = CDec(items(i + 1)) * CDec(items(i + 2))
            Dim line As New InventoryAllocation With {.StockItemID = Ids(CStr(items(i))), .Quantity = CDec(items(i + 1)), .Rate = CDec(items(i + 2)), .Amount = amount}
            ' Each item line gets one batch of its full quantity at Main Location, which the
            ' godown breakdowns report.
            line.List_BatchAllocations.Add(New BatchAllocation With {.GodownName = "Main Location", .Quantity = line.Quantity})
            stock.List_InventoryAllocations.Add(line)
            stock.Amount += amount
        Next
        ' The party line carries the same total with the opposite sign, so the voucher balances.
        ' It is added before the stock line.
        v.LIST_ACCOUNTINGALLOCATIONS.Add(New AccountingAllocation With {.LedgerID = Ids(party), .Amount = stock.Amount, .IsDeemedPositive = Not inward})
        v.LIST_ACCOUNTINGALLOCATIONS.Add(stock)
        v.Save()
    End Sub

    ''' <summary>Runs act with StockCo open; HomeCo is the company again after.</summary>
    Friend Shared Sub WithCompany(ByVal act As Action)
        ScreenDriving.WithCompany(act, "StockCo")
    End Sub

    ''' <summary>Opens StockCo with the main window and runs check on it.</summary>
    Friend Shared Sub WithMain(ByVal check As Action(Of BELMEVEL.UI.MDIMain))
        ScreenDriving.WithMain(check, "StockCo")
    End Sub

    ''' <summary>Opens report name as the reports gallery does (its saved options).</summary>
    Friend Shared Function Open(ByVal name As String) As Form
        ' TryCast gives Nothing for a result that is not a Form, so callers must expect Nothing.
        Return TryCast(New ReportsFactory().ShowReport(name, Nothing), Form)
    End Function

    ''' <summary>Presses F12 on the main window and answers the options dialog that opens with answer.</summary>
    Friend Shared Sub Customize(ByVal main As Form, ByVal answer As Action(Of Form))
        Dim seen As Boolean
        Dim failure As String = Nothing
        ' A WinForms timer ticks on the UI thread, so it runs while Press below is blocked in the
        ' dialog's modal loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' A message box shown instead of the dialog has its controls' texts
                               ' recorded and is closed, so Press can return and the failure is
                               ' reported.
                               Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.GetType().Name = "MessageBoxForm")
                               If box IsNot Nothing Then
                                   failure = box.Controls.Cast(Of Control)().Aggregate("", Function(acc, c) acc & c.Text)
                                   box.Close()
                                   Return
                               End If
                               Dim dlg As Form = Application.OpenForms.OfType(Of BaseDlgReportCustomize)().FirstOrDefault(Function(x) x.Modal)
                               If dlg Is Nothing Then Return
                               ' The timer stops before answer runs, so a slow answer cannot get a
                               ' second tick.
                               t.Stop()
                               seen = True
                               answer(dlg)
                               ' OK ends the modal loop, so Press returns.
                               CType(Field(dlg, "btnOK"), Button).PerformClick()
                           End Sub
        t.Start()
        Press(main, Keys.F12)
        ' Disposed rather than only stopped, so no tick outlives the call when no dialog appeared.
        t.Dispose()
        ' Any recorded message text is shown as the assertion's value.
        Assert.Null(failure)
        Assert.True(seen, "no options dialog")
    End Sub

    ''' <summary>Sets the options dialog's period (its date tab).</summary>
    Friend Shared Sub Period(ByVal dlg As Form, ByVal from As Date, ByVal upTo As Date)
        CType(Field(dlg, "dtpFrom"), DateTimePicker).Value = from
        CType(Field(dlg, "dtpTo"), DateTimePicker).Value = upTo
    End Sub

    ''' <summary>The texts of grid's cells in columns cols of each row, those not empty joined by blanks (rows left empty left out).</summary>
    Friend Shared Function Rows(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal ParamArray cols() As Integer) As String()
        ' Rows 1 to RowCount are read, skipping header row 0. For example, cells "Opening
        ' Balance", "" and "10.00" join to "Opening Balance 10.00". A row whose chosen cells are
        ' all empty is dropped, so indexes into the result skip blank rows.
        Return Enumerable.Range(1, grid.RowCount).Select(Function(r) String.Join(" ", cols.Select(Function(c) grid(r, c).Text).Where(Function(t) t <> ""))).Where(Function(s) s <> "").ToArray()
    End Function

    <Fact>
    Public Sub StockVouchersRunTheItemsClosingAndF12PicksTheItem()
        WithMain(Sub(main)
                     Dim report As Form = Open("StockVouchers")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "Grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     Assert.Equal("Stock Vouchers: Gadget B", report.Text)
                     ' Skip(1) drops the first non-empty row. Gadget B then runs from opening 10,
                     ' +5 to 15, -2 to 13, +2 to 15.
                     Assert.Equal({"Opening Balance 10.00", "Supplier Beta 5.00 15.00", "Customer Alpha 2.00 13.00", "Supplier Beta 2.00 15.00"}, Rows(grd, 2, 6, 9, 12).Skip(1))
                     Customize(main, Sub(dlg)
                                         Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                         ' The combo takes the item by id through ItemDataLong.
                                         CType(Field(dlg, "cboStockItemName"), BELMEVEL.UI.Controls.AutoCompleteCombo).ItemDataLong = Ids("Widget A")
                                     End Sub)
                     grd = CType(Field(report, "Grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' Widget A in December: 20 worth 800, +10 to 30 worth 1,300, -4 to 26 worth
                     ' 26 × 1300 / 30 = 1,126.67.
                     Assert.Equal({"Opening Balance 20.00 800.00", "Supplier Beta 10.00 30.00 1,300.00", "Customer Alpha 4.00 26.00 1,126.67"}, Rows(grd, 2, 6, 9, 12, 14).Skip(1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ReOrderStatusNetsClosingStockWithPendingOrders()
        WithMain(Sub(main)
                     Dim report As Form = Open("ReOrderStatus")
                     Assert.Equal("Re-Order Status", report.Text)
                     Assert.EndsWith(" - Re-Order Status", main.Text)
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' Closing stock plus pending inward less pending outward: Gadget B 15 + 6 - 0
                     ' = 21, Widget A 23 + 0 - 10 = 13.
                     Assert.Equal({"Gadget B 15 6 0 21", "Widget A 23 0 10 13"}, Rows(grd, 2, 3, 4, 5, 6))
                     Customize(main, Sub(dlg) CType(Field(dlg, "chkReorderOnly"), CheckBox).Checked = True)
                     ' With only re-order items shown, no row has text in column 2.
                     Assert.Empty(Rows(CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub PendingBillsListTheNotesNotYetBilled()
        WithMain(Sub(main)
                     Dim report As Form = Open("SalesPurchaseBillsPending")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' By default the purchase side shows the unbilled receipt note RN-1, 2 @ 100
                     ' = 200.
                     Assert.Equal({"RN-1 Gadget B Supplier Beta 2 2 100 200", "Grand Total 2 200"}, Rows(grd, 7, 8, 9, 13, 14, 15, 16))
                     ' SetParam alone refreshes the same grid object; the next assertion reads it
                     ' without calling UpdateReport.
                     CType(report, IReportForm).SetParam(New ParamSalesPurchaseBillsPending With {.IsSalesPending = True})
                     ' The sales side shows delivery note DN-1, 3 @ 80 = 240.
                     Assert.Equal({"DN-1 Widget A Customer Alpha 3 3 80 240", "Grand Total 3 240"}, Rows(grd, 7, 8, 9, 13, 14, 15, 16))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MaterialConsumptionValuesWhatWentOutAtAverageCost()
        WithMain(Sub(main)
                     Dim report As Form = Open("MaterialConsumptionSummary")
                     Dim grd As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                     ' Outward valued at average cost: Gadget B 2 × 1600 / 17 = 188.24, Widget A
                     ' (4 + 3) × 1300 / 30 = 303.33, together 491.57.
                     Assert.Equal({"Stock Items 491.57", "Gadget B 188.24", "Widget A 303.33"}, Rows(grd, 1, 4).Select(Function(r) r.Trim()).ToArray())
                     Customize(main, Sub(dlg) CType(Field(dlg, "chkDetailed"), CheckBox).Checked = False)
                     ' In summary form only the total row remains.
                     Assert.Equal({"Stock Items 491.57"}, Rows(CType(Field(report, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 1, 4))
                 End Sub)
    End Sub

    ''' <summary>Runs act, which opens a modal T, and answers it with answer (which closes it).</summary>
    Friend Shared Sub Answer(Of T As Form)(ByVal act As Action, ByVal answer As Action(Of T))
        Dim seen As Boolean
        ' Polled every 100 ms on the UI thread while act is blocked in T's modal loop.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The first modal T found is answered. answer must close it, or
                                   ' act never returns.
                                   Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
                                   If dlg Is Nothing Then Return
                                   timer.Stop()
                                   seen = True
                                   answer(dlg)
                               End Sub
        timer.Start()
        ' Returns only once the modal T has closed.
        act()
        timer.Dispose()
        Assert.True(seen, "no " & GetType(T).Name)
    End Sub

    <Fact>
    Public Sub AReportIsFilteredEmailedAndPrintedToPreview()
        WithMain(Sub(main)
                     Dim report As BaseReports = CType(Open("StockVouchers"), BaseReports)
                     ' Filter row 1 sets field Particulars, operator = and value Customer Alpha.
                     ' Control+A is then pressed on the dialog, which must close it.
                     Answer(Of DlgFilter)(AddressOf report.Filter, Sub(dlg)
                                                                      Dim g As Syncfusion.Windows.Forms.Grid.GridControl = CType(Field(dlg, "grd"), Syncfusion.Windows.Forms.Grid.GridControl)
                                                                      g(1, 4).Text = "Particulars"
                                                                      g(1, 5).Text = "="
                                                                      g(1, 6).Text = "Customer Alpha"
                                                                      Press(dlg, Keys.Control Or Keys.A)
                                                                  End Sub)
                     ' Three lines of report text remain, the third being the S-1 row.
                     Assert.Equal(3, report.GetReportText().Split({Environment.NewLine}, StringSplitOptions.None).Length)
                     Assert.StartsWith("10-Dec-2026" & vbTab & "Customer Alpha" & vbTab & "Sales S-1" & vbTab, report.GetReportText().Split({Environment.NewLine}, StringSplitOptions.None)(2))
                     Assert.DoesNotContain("Supplier Beta", report.GetReportText())

                     Dim outbox As String = CSLMail.CSLMailClass.OutboxFolder
                     ' Counted first so the new message file can be told apart; a missing folder
                     ' counts as 0.
                     Dim before As Integer = If(IO.Directory.Exists(outbox), IO.Directory.GetFiles(outbox).Length, 0)
                     Answer(Of DlgEmail)(AddressOf report.EMail, Sub(dlg)
                                                                    CType(Field(dlg, "cboTo"), Control).Text = "buyer@example.com"
                                                                    ' Clicks the Send button on the dialog's only tool
                                                                    ' strip.
                                                                    dlg.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(b) b.Text = "Send").PerformClick()
                                                                End Sub)
                     ' The newest file by write time is taken as the one just sent.
                     Dim sent As String = IO.File.ReadAllText(IO.Directory.GetFiles(outbox).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last())
                     Assert.Equal(before + 1, IO.Directory.GetFiles(outbox).Length)
                     Assert.StartsWith("To: buyer@example.com" & Environment.NewLine & "Subject: Stock Vouchers: Gadget B", sent)
                     Assert.Contains("Customer Alpha" & vbTab & "Sales S-1", sent)

                     Press(main, Keys.Control Or Keys.P)
                     Dim preview As frmPrintPreview = Application.OpenForms.OfType(Of frmPrintPreview)().Single()
                     ' The preview prints the report's active grid object itself.
                     Assert.Same(report.ActiveGrid, preview.grd)
                     Assert.Equal("Print Preview: Stock Vouchers: Gadget B", preview.Text)
                     Dim page As PrintPreviewControl = CType(Field(preview, "ppvPrintPreviewControl1"), PrintPreviewControl)
                     Dim waited As Date = Now.AddSeconds(10)
                     ' Pumps messages for up to 10 seconds until the page image is drawn.
                     While page.BackgroundImage Is Nothing AndAlso Now < waited
                         Application.DoEvents()
                     End While
                     Assert.NotNull(page.BackgroundImage)
                     Dim picture As Drawing.Bitmap = CType(page.BackgroundImage, Drawing.Bitmap)
                     ' Requires more than 200 dark pixels (brightness under 0.3) in the page's top
                     ' 300 rows.
                     Assert.True(Enumerable.Range(0, 300).Sum(Function(y) Enumerable.Range(0, picture.Width).Count(Function(x) picture.GetPixel(x, y).GetBrightness() < 0.3)) > 200, "the preview's page is empty")
                     CType(Field(preview, "bbiLast"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                     ' ProcessCmdKey is not public, so it is called by reflection with an empty
                     ' Message. True means Escape was handled, after which the preview must be
                     ' disposed.
                     Assert.True(CBool(preview.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(preview, New Object() {New Message, Keys.Escape})), "Escape goes on past the preview")
                     Assert.True(preview.IsDisposed)
                 End Sub)
    End Sub

    ''' <summary>Answers the modal window open: an input box with StockCo2027 and OK, a message by closing it.</summary>
    Private Shared Sub AnswerStockCo2027(ByVal sender As Object, ByVal e As EventArgs)
        ' Called from timer ticks; does nothing until a modal window is open.
        Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
        If dlg Is Nothing Then Return
        Dim box As TextBox = dlg.Controls.OfType(Of TextBox)().FirstOrDefault()
        If box Is Nothing Then
            dlg.Close()
            Return
        End If
        box.Text = "StockCo2027"
        ' The first button whose result is OK confirms the input.
        dlg.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
    End Sub

    <Fact>
    Public Sub YearEndCarriesClosingBalancesIntoTheNextPeriod()
        ' The next period's database must exist before year end asks for its name.
        db.CreateCompanyDatabase("StockCo2027")
        WithMain(Sub(main)
                     Dim timer As New Timer With {.Interval = 100}
                     AddHandler timer.Tick, AddressOf AnswerStockCo2027
                     timer.Start()
                     ' Year end blocks while it asks. The timer types StockCo2027 into the input
                     ' box and closes any messages.
                     CType(Field(main, "bbiYearEnd"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                     timer.Dispose()
                 End Sub)
        ' Widget A carries 23 at 1300 / 30 = 43.3333, worth 996.67; each value is formatted to
        ' four places and joined with blanks.
        Assert.Equal("23.0000 43.3333 996.6700", db.Query("StockCo2027", "SELECT Openingbalance, Openingrate, Openingvalue FROM tblStockItem WHERE Name = 'Widget A'").Rows(0).ItemArray.Select(Function(v) CDec(v).ToString("0.0000")).Aggregate(Function(a, b) a & " " & b))
        ' Customer Alpha's debit is SO-1 800 + S-1 720 + DN-1 240 = 1,760, so orders and notes
        ' count in the closing.
        Assert.Equal(1760D, CDec(db.Query("StockCo2027", "SELECT OpeningBalance FROM LEDGER WHERE Name = 'Customer Alpha'").Rows(0)(0)))
        ' A credit closing opens as the ledger screen keeps a credit opening: the amount, BalanceType 1 (Cr).
        Assert.Equal("1", CStr(db.Query("StockCo2027", "SELECT BalanceType FROM LEDGER WHERE Name = 'Sales' AND OpeningBalance > 0").Rows(0)(0)))

        ' A next period's company not made yet is made first, over the year after StockCo's period, then takes the balances.
        db.ExecuteWith("StockCo", "INSERT INTO tblAccountingPeriods (FiscalPeriodID, FiscalPeriod, StartDate, EndDate) VALUES (1, '2026-2027', '2026-04-01', '2027-03-31')")
        ' The name typed, StockCo 2028, becomes the database StockCo_2028 that is checked below.
        WithMain(Sub(main) Answering(New Queue(Of String)({"StockCo 2028"}), Sub() CType(Field(main, "bbiYearEnd"), DevExpress.XtraBars.BarButtonItem).PerformClick()))
        Assert.Equal(1760D, CDec(db.Query("StockCo_2028", "SELECT OpeningBalance FROM LEDGER WHERE Name = 'Customer Alpha'").Rows(0)(0)))
        ' The new period starts the day after StockCo's period ends on 31 March 2027.
        Assert.Equal(New Date(2027, 4, 1), CDate(db.Query("StockCo_2028", "SELECT StartDate FROM tblAccountingPeriods").Rows(0)(0)))
    End Sub

    ''' <summary>Each inventory and statutory report the gallery lists opens: no exception leaves it (the program would ask to end), only its own notes show.</summary>
    <Fact>
    Public Sub NoInventoryOrStatutoryReportThrowsWhileItOpens()
        Dim failed As New List(Of String)
        Dim messages As New List(Of String)
        ' Each modal window's caption is kept in order, then the window is closed, so each Open
        ' returns.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                       messages.Add(box.Text)
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        WithMain(Sub(main)
                     For Each name As String In {"OrderSummary", "StockQueryReport", "ItemMovementAnalysis", "CategoryAnalysis", "StockVouchers", "ReOrderStatus", "OrderDetails",
                                                 "SalesPurchaseBillsPending", "MaterialConsumptionSummary", "SerialNumberDetails", "SerialNumberHistory", "MfgJrnlComparision",
                                                 "MfgOrderComparision", "MfgOrderDetails", "Cst", "ValueAddedTaxReturn", "VatClassificationVouchers", "Annexure1", "Annexure2",
                                                 "Certificates", "ChallanSummary", "TCS27D", "TCSChallan", "ExciseStockRegister"}
                         Try
                             Dim report As Form = Open(name)
                             ' Lets work queued while the report opened run before it is closed.
                             Application.DoEvents()
                             report.Close()
                         Catch ex As Exception
                             ' Records only the type and message, unlike the gallery test's full
                             ' text.
                             failed.Add(name & ": " & ex.GetType().Name & " " & ex.Message)
                         End Try
                     Next
                 End Sub)
        timer.Dispose()
        Assert.Empty(failed)
        ' The manufacturing reports' own notes: no layout file (7524.ds), which nothing writes, and no manufacturing order in StockCo.
        Assert.Equal({"WARNING SETUP", "MFG Order Process Details"}, messages)
    End Sub

    <Fact>
    Public Sub TheDayBooksLedgerGetsAConfirmationLetter()
        WithMain(Sub(main)
                     Dim report As BaseReports = CType(Open("DayBook"), BaseReports)
                     ' December only, narrowed to Customer Alpha's vouchers.
                     report.SetParam(New ParamDayBook With {.FromDate = New Date(2026, 12, 1), .ToDate = New Date(2026, 12, 31), .LedgerCriteriaID = Ids("Customer Alpha")})
                     report.UpdateReport()
                     Dim menu As ContextMenu = report.GetGrids()(0).ContextMenu
                     Dim timer As New Timer With {.Interval = 100}
                     ' The same handler closes any modal message the letter shows; an input box
                     ' would get StockCo2027.
                     AddHandler timer.Tick, AddressOf AnswerStockCo2027
                     timer.Start()
                     menu.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = "Confirmation &Letter").PerformClick()
                     timer.Dispose()
                 End Sub)
        Dim letter As New Xml.XmlDocument
        letter.Load(IO.Path.Combine(IO.Path.GetTempPath(), "Confirmation Letter - Customer Alpha.xml"))
        Dim text As String() = letter.GetElementsByTagName("w:t").Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray()
        Assert.Contains("To Customer Alpha", text)
        ' The balance is 800 + 720 = 1,520; DN-1, dated January, falls outside the period.
        Assert.Contains("Your account in our books shows the entries below and a balance of 1,520.00 Dr. Kindly confirm it, or tell us of any difference.", text)
        ' After the Credit heading, each row gives date, ledger, number, debit and an empty credit
        ' cell.
        Assert.Equal({"8-Dec-2026", "Customer Alpha", "SO-1", "800.00", "", "10-Dec-2026", "Customer Alpha", "S-1", "720.00", ""}, text.SkipWhile(Function(t) t <> "Credit").Skip(1).Take(10))
    End Sub
End Class
