' Opens reports from the reports gallery in a separate, newly created company that has none of
' their data. Each test checks that the report opens, that settings made in its options dialog
' survive a reopen, or that a key press or repeated refresh behaves. The constructor creates that
' company database once, through a shared flag. FromGallery presses Alt+R, activates the named
' gallery entry and hands the main window and its active MDI child to the check. The last test
' drives JobWorkAnalysisMergeData directly, with no window.
Imports BELMEVEL.Reports

''' <summary>Reports opened from the gallery (Alt+R) in a new company with nothing of theirs in its books (EmptyBooksCo): each opens, and F12 opens its options.</summary>
<Collection("Company")>
Public Class ReportsWithNothingToShowTests
    ''' <summary>
    ''' Shared, because xUnit builds a new instance of the class for each test; the flag keeps the
    ''' company database from being created more than once per run.
    ''' </summary>
    Private Shared created As Boolean

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        ' Both statements run only when the flag is still False, so the database is created and
        ' the flag set together.
        If Not created Then fixture.CreateCompanyDatabase("EmptyBooksCo") : created = True
    End Sub

    ''' <summary>Opens entry of the reports gallery in EmptyBooksCo's main window and hands the main window and the report to check.</summary>
    Private Shared Sub FromGallery(ByVal entry As String, ByVal check As Action(Of Form, Form))
        ScreenDriving.WithMain(Sub(main)
                                   ' The activated gallery entry opens its report as the active
                                   ' MDI child, which check then receives as report.
                                   OpenGalleryEntry(Of BELMEVEL.UI.ReportForm)(main, Keys.Alt Or Keys.R, entry)
                                   check(main, main.ActiveMdiChild)
                               End Sub, "EmptyBooksCo")
    End Sub

    <Fact>
    Public Sub CostCentreBreakupF12OpensItsOptionsAndKeepsThem()
        FromGallery("CostCentreBreakup", Sub(main, report)
                                             ' Customize is called twice: the first call ticks the
                                             ' detailed box, and the second reopens the dialog to
                                             ' prove the tick was kept.
                                             InventoryReportsTests.Customize(main, Sub(dlg) CType(Field(dlg, "chkDetailed"), CheckBox).Checked = True)
                                             InventoryReportsTests.Customize(main, Sub(dlg) Assert.True(CType(Field(dlg, "chkDetailed"), CheckBox).Checked))
                                         End Sub)
    End Sub

    <Fact>
    Public Sub LedgerInterestOpensWithNoLedgerWhenNoneHasInterestOn()
        ' With no ledger that has interest on, the title stops right after "Interest: " with no
        ' ledger name after it.
        FromGallery("LedgerInterest", Sub(main, report) Assert.Equal("Interest: ", report.Text))
    End Sub

    <Fact>
    Public Sub SerialNumberHistoryF12OpensItsOptionsWithNoSerialNumberInTheBooksAndKeepsItsTicks()
        Dim tick As Func(Of Form, String, CheckBox) = Function(dlg, name) CType(Field(dlg, name), CheckBox)
        FromGallery("SerialNumberHistory", Sub(main, report)
                                               InventoryReportsTests.Customize(main, Sub(dlg)
                                                                                   ' SelectedIndex -1 means nothing is picked, since
                                                                                   ' the books hold no serial number to offer.
                                                                                   Assert.Equal(-1, CType(Field(dlg, "cboSerialNo"), ComboBox).SelectedIndex)
                                                                                   tick(dlg, "CheckBox1").Checked = True
                                                                                   tick(dlg, "CheckBox2").Checked = True
                                                                               End Sub)
                                               ' Reopening the dialog must show both boxes still
                                               ' ticked, read in the same order as they were set.
                                               InventoryReportsTests.Customize(main, Sub(dlg) Assert.Equal({True, True}, {tick(dlg, "CheckBox1").Checked, tick(dlg, "CheckBox2").Checked}))
                                           End Sub)
    End Sub

    <Fact>
    Public Sub CertificatesBoxesShowBesideTheGridTakeADateAndAltWClosesIt()
        FromGallery("Certificates", Sub(main, report)
                                        Dim grid As Control = CType(Field(report, "Grd"), Control)
                                        Dim issueDate As TextBox = CType(Field(report, "txtCertificateIssueDate"), TextBox)
                                        Dim number As TextBox = CType(Field(report, "txtCertificateNo"), TextBox)
                                        ' Neither text box may overlap the grid's bounds, so both
                                        ' sit beside it and stay reachable.
                                        Assert.False(grid.Bounds.IntersectsWith(issueDate.Bounds) OrElse grid.Bounds.IntersectsWith(number.Bounds))
                                        issueDate.Select()
                                        issueDate.Text = New Date(2026, 12, 15).ToShortDateString()
                                        ' Moving focus to the number box commits the date typed in
                                        ' the previous box, as leaving it by keyboard would.
                                        number.Select()
                                        Assert.True(number.Focused)
                                        ' The certificate number is left empty: Alt+W closes the window all the same.
                                        Press(main, Keys.Alt Or Keys.W)
                                        ' Lets the close triggered by Alt+W be processed before
                                        ' disposal is asserted.
                                        Application.DoEvents()
                                        Assert.True(report.IsDisposed)
                                    End Sub)
    End Sub

    <Fact>
    Public Sub CstRegisterRefreshedByEnterCanStillBeSaved()
        FromGallery("Cst", Sub(main, report)
                               ' Enter is sent through the protected OnKeyDown by reflection, as a
                               ' key press in the report would be; the refresh must leave the save
                               ' button enabled.
                               PayrollMoreTests.Raise(report, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                               Assert.True(CType(Field(report, "cmdSave"), Control).Enabled)
                           End Sub)
    End Sub

    <Fact>
    Public Sub JobWorkAnalysisRefreshedAgainWhileItsRunIsBuildingDoesNotThrow()
        FromGallery("JobWorkAnalysis", Sub(main, report)
                                           ' No message is pumped between the two, so the first run is still busy at the second.
                                           CType(report, BELMEVEL.IReportForm).SetParam()
                                           ' The test passes if this overlapping call, and the
                                           ' message pumping below, throw nothing.
                                           CType(report, BELMEVEL.IReportForm).SetParam()
                                           Application.DoEvents()
                                       End Sub)
    End Sub

    <Fact>
    Public Sub JobWorkAnalysisAddColumnGivesEachColumnItsOptions()
        ' The display options cover the whole year, and each AddColumn call adds a narrower,
        ' month-long column.
        Dim merge As New JobWorkAnalysisMergeData With {.DisplayOptions = New ParamJobWorkAnalysis With {.StartDate = New Date(2026, 4, 1), .EndDate = New Date(2027, 3, 31)}}
        merge.AddColumn(New Date(2026, 11, 1), New Date(2026, 11, 30), 0)
        merge.AddColumn(New Date(2026, 12, 1), New Date(2026, 12, 31), 0)
        ' Each column gets its own options, so their start dates come back in the order the
        ' columns were added rather than as the year's start.
        Assert.Equal({New Date(2026, 11, 1), New Date(2026, 12, 1)}, merge.GetDisplayOptions().Select(Function(o) o.StartDate))
    End Sub
End Class
