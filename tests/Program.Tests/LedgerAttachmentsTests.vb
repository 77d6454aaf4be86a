' Covers attaching a file to a ledger and listing it again from the ledger screen. SaveNewLedger
' is shared with the other LedgerScreenTests files: it drives Alt+C, sets the name, picks the
' first group, saves with Ctrl+A, and looks up the new ID by name. The test attaches a real
' temporary file through the attachments grid and checks the ATTACHMENTS row joined to the ledger
' by GUID. It then opens the attachments viewer and collects its link texts.
Imports System.Reflection

''' <summary>A ledger's attachments (013 frmAttachments, frmShowLedgerAttachments) from the ledger screen.</summary>
Partial Public Class LedgerScreenTests

    ''' <summary>Makes and saves a ledger of this name on the ledger screen (Alt+C, name, Ctrl+A); gives its ID.</summary>
    Private Function SaveNewLedger(ByVal ledger As Form, ByVal name As String) As Integer
        ' ProcessCmdKey is non-public, so key presses go through reflection.
        Dim press As MethodInfo = ledger.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        press.Invoke(ledger, New Object() {New Message, Keys.Alt Or Keys.C})
        Find(ledger, "txtName").Text = name
        ' The first group is picked so the ledger has a group when saved.
        CType(Find(ledger, "cmbGroups"), ComboBox).SelectedIndex = 0
        press.Invoke(ledger, New Object() {New Message, Keys.Control Or Keys.A})
        ' The name is placed inside the SQL text, and Rows(0) fails if no ledger of that name was
        ' saved.
        Return CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = '" & name & "'").Rows(0)(0))
    End Function

    <Fact>
    Public Sub FileAttachedToALedgerIsStoredAndShown()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ledger-terms.txt")
        ' The file is written first so the attached path names an existing file.
        IO.File.WriteAllText(file, "terms")
        Dim shown As New List(Of String)
        OnLedgerScreen(Sub(ledger)
                           Dim id As Integer = SaveNewLedger(ledger, "Kumar Traders")
                           Answering(Sub(box)
                                         Dim grd As GridExtensions.DataEntryGrid = box.Controls.OfType(Of GridExtensions.DataEntryGrid)().Single()
                                         ' Cell (1, 1) takes the file path; the stored
                                         ' SERVERFILENAME must equal this full path.
                                         grd.Item(1, 1).Text = file
                                         box.DialogResult = DialogResult.OK
                                     End Sub, Sub() CType(ledger.Controls.Find("btnPicture", True)(0), Button).PerformClick())
                           Assert.Equal(file, CStr(db.Query("HomeCo", "SELECT a.SERVERFILENAME FROM ATTACHMENTS a JOIN LEDGER l ON l.GUID = a.GUID WHERE l.ID = " & id).Rows(0)(0)))
                           Answering(Sub(box)
                                         ' The links are gathered before Close; the check below
                                         ' looks only for the file's name, not its full path.
                                         shown.AddRange(box.Controls.Find("fpnlAttachments", True)(0).Controls.OfType(Of LinkLabel)().Select(Function(l) l.Text))
                                         box.Close()
                                     End Sub, Sub() CType(ledger.Controls.Find("cmdOpenAttachments", True)(0), Button).PerformClick())
                       End Sub)
        Assert.Contains("ledger-terms.txt", shown)
    End Sub
End Class
