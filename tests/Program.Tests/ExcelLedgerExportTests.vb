' Checks the Excel ledger export against the Excel import. One test creates a ledger on screen in
' a fresh source company, exports it to a temporary .xls file and imports that file into a second
' fresh company. The other imports a one-column sheet whose ledger has no group and collects the
' messages shown. The first test switches the global gCompany.Database between companies, so its
' Finally always puts HomeCo back for the tests that follow.
Imports BELMEVEL

''' <summary>The Excel export of ledgers (013 ExportToExcel) as the import (frmImportFromExcel) reads it back.</summary>
Partial Public Class MasterDataToolsTests

    <Fact>
    Public Sub ExportedLedgersImportIntoASecondCompanyAsTheyWere()
        ' Both companies new, so the export holds only the groups every company has.
        db.CreateCompanyDatabase("ExcelSourceCo")
        db.CreateCompanyDatabase("ExcelRoundTripCo")
        ' A GUID in N format, 32 hex digits with no hyphens, gives each run a file name of its own
        ' in the temp folder.
        Dim ledgers As String = IO.Path.Combine(IO.Path.GetTempPath(), "ledgers-" & Guid.NewGuid().ToString("N") & ".xls")
        Try
            gCompany.Database = "ExcelSourceCo"
            OnScreen(WID.Masters.Accounts.Ledger, Sub(f)
                                                      Press(f, Keys.Alt Or Keys.C)
                                                      Find(f, "txtName").Text = "Round Trip Traders"
                                                      ' The same group id is demanded again in the target
                                                      ' company's query at the end.
                                                      CType(Find(f, "cmbGroups"), ComboBox).SelectedValue = 280
                                                      Press(f, Keys.Control Or Keys.A)
                                                  End Sub)
            ' Opening balance and balance type are set directly in the table and must then come
            ' through the export and import unchanged.
            db.Execute("ExcelSourceCo", "UPDATE LEDGER SET OpeningBalance = 750, BalanceType = 1 WHERE Name = 'Round Trip Traders'")
            ' The export runs while the source company is current; the import below runs only
            ' after switching to the target.
            Call New BELMEVEL.Masters.ExportToExcel().CreateLedgerTemplate(ledgers)
            gCompany.Database = "ExcelRoundTripCo"
            OnScreen(WID.Others.Import, Sub(f)
                                            CType(Field(f, "cmbEntity"), ComboBox).SelectedItem = "Ledger Master"
                                            CType(Field(f, "txtPath"), Control).Text = ledgers
                                            Answering(New Queue(Of String)(), Sub() CType(Field(f, "btnImport"), Button).PerformClick())
                                        End Sub)
        Finally
            ' Runs even when a step throws, so a failed import does not leave later tests on the
            ' wrong company.
            gCompany.Database = "HomeCo"
        End Try
        ' Exactly one match: every one of the four values must survive, and a duplicate import
        ' would give 2.
        Assert.Equal(1, Count("ExcelRoundTripCo", "SELECT ID FROM LEDGER WHERE Name = 'Round Trip Traders' AND ParentID = 280 AND OpeningBalance = 750 AND BalanceType = 1"))
    End Sub

    <Fact>
    Public Sub LedgerRefusedByTheImportIsToldWithItsReason()
        Dim names As New DataTable
        ' The sheet has only a Name column, so the one ledger in it has no group.
        names.Columns.Add("Name")
        names.Rows.Add("Groupless Ledger")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "groupless-" & Guid.NewGuid().ToString("N") & ".xls")
        ExcelFiles.SaveDataTableAsExcelFile(names, file)
        Dim told As New List(Of String)
        OnScreen(WID.Others.Import, Sub(f)
                                        CType(Field(f, "cmbEntity"), ComboBox).SelectedItem = "Ledger Master"
                                        CType(Field(f, "txtPath"), Control).Text = file
                                        Answering(Sub(box)
                                                      ' msgbox_text is a non-public field of the message
                                                      ' box, read by reflection before the box is closed;
                                                      ' every message is kept so the refusal can be found
                                                      ' among any others.
                                                      told.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                                      box.Close()
                                                  End Sub, Sub() CType(Field(f, "btnImport"), Button).PerformClick())
                                    End Sub)
        ' Only the start of the message is fixed; the reason text may go on after it.
        Assert.Contains(told, Function(t) t.StartsWith("Ledger Group cannot be blank"))
    End Sub
End Class
