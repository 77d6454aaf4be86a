' Drives the small master screens through the main window the way a user would. Each test shows
' the shared main window, asks the master factory for a screen by its window identifier and finds
' that screen among the MDI children. It then types into fields, sends key chords, and checks the
' company database after each save. CreateAlterDelete holds the common create, alter, delete and
' create-again sequence for masters whose records are a name and a description; the tender test
' repeats that pattern for a record tied to a ledger. Deleting raises modal questions, so a timer
' answers them Yes while the delete key is handled.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>
''' The small inventory masters (013 frmBrand, frmManufacturer, frmExciseTypeOfDuty, frmTender) and
''' the statutory masters (frmNatureOfGoods, frmNatureOfPayments, frmServiceCategory,
''' frmDeducteeType, frmFBTAssessee, frmFBTCategory) on the company database HomeCo.
''' </summary>
<Collection("Company")>
Public Class SmallMastersTests
    ''' <summary>
    ''' Shared through the "Company" collection, so these tests run one at a time against the same
    ''' database and the same default main window.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub


    ''' <summary>
    ''' Find searches nested containers too; Single throws when the name is missing or matches more
    ''' than one control, so a renamed or duplicated box fails at once instead of filling the wrong
    ''' control.
    ''' </summary>
    Private Shared Function Box(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True).Single()
    End Function

    ''' <summary>
    ''' Opens the master of window sWID, creates a record (Alt+C, name and description, Ctrl+A),
    ''' alters its description (Ctrl+A), deletes it (Alt+D, every question answered Yes) and
    ''' creates a second one; checks table's rows at each step.
    ''' </summary>
    Private Sub CreateAlterDelete(ByVal sWID As String, ByVal formName As String, ByVal nameBox As String, ByVal table As String)
        ' The factory opens its screens inside this default instance, which is why each screen is
        ' then looked up in main.MdiChildren.
        Dim main As MDIMain = MDIMain.DefInstance
        ' Counts records matching a name and description pair; for example, after the first save
        ' ("First frmBrand", "new") must give 1. The values are pasted into the query text.
        Dim rows As Func(Of String, String, Integer) = Function(n, d) db.Query("HomeCo", "SELECT ID FROM " & table & " WHERE Name = '" & n & "' AND Description = '" & d & "'").Rows.Count
        Try
            main.Show()
            ' Lets the newly shown window process its pending messages before a screen is opened
            ' into it.
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(sWID)
            ' Matching by type name and using Single also asserts that exactly one such screen is
            ' open.
            Dim f As Form = main.MdiChildren.Single(Function(x) x.GetType().Name = formName)

            ' Alt+C starts a new record before the fields are filled; Ctrl+A then saves it.
            Press(f, Keys.Alt Or Keys.C)
            Box(f, nameBox).Text = "First " & formName
            Box(f, "txtDescription").Text = "new"
            Press(f, Keys.Control Or Keys.A)
            Assert.Equal(1, rows("First " & formName, "new"))

            Box(f, "txtDescription").Text = "altered"
            Press(f, Keys.Control Or Keys.A)
            ' The alter must update the existing record rather than insert a new one: the old pair
            ' is gone and the new pair appears exactly once.
            Assert.Equal(0, rows("First " & formName, "new"))
            Assert.Equal(1, rows("First " & formName, "altered"))

            ' The delete questions are modal and block Press until they are answered. A Windows
            ' Forms timer still ticks inside their message loop, so every 200 ms it sets the
            ' topmost modal form's DialogResult to Yes, which closes that form.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                               End Sub
            t.Start()
            Press(f, Keys.Alt Or Keys.D)
            ' Stopping the timer here keeps it from answering any dialog in the later steps.
            t.Dispose()
            ' Only the name is checked, so a leftover row with any description would fail this
            ' assertion.
            Assert.Equal(0, db.Query("HomeCo", "SELECT ID FROM " & table & " WHERE Name = 'First " & formName & "'").Rows.Count)

            ' The same open screen must accept a new record straight after a delete, without being
            ' reopened.
            Box(f, nameBox).Text = "Second " & formName
            Box(f, "txtDescription").Text = "new"
            Press(f, Keys.Control Or Keys.A)
            Assert.Equal(1, rows("Second " & formName, "new"))
        Finally
            ' Runs even when an assertion fails, so later tests in the collection do not find this
            ' window still shown.
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BrandScreenCreatesAltersAndDeletesABrand()
        CreateAlterDelete(WID.Masters.Inventory.Brand, "frmBrand", "txtBrand", "tblBrand")
    End Sub

    ''' <summary>An empty brand name is refused with the required-field mark on the name box.</summary>
    <Fact>
    Public Sub BrandsEmptyNameIsMarkedRequired()
        OnMaster(WID.Masters.Inventory.Brand,
                 Sub(f)
                     PressYes(f, Keys.Alt Or Keys.C)
                     PressYes(f, Keys.Control Or Keys.A)
                     ' The required message is read from the form's mErrors error provider and
                     ' must be attached to the name box itself.
                     Assert.Equal("This field is required", CType(Field(f, "mErrors"), ErrorProvider).GetError(Box(f, "txtBrand")))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ManufacturerScreenCreatesAltersAndDeletesAManufacturer()
        CreateAlterDelete(WID.Masters.Inventory.Manufacturer, "frmManufacturer", "txtManufacturer", "tblManufacturer")
    End Sub

    <Fact>
    Public Sub ExciseTypeOfDutyScreenCreatesAltersAndDeletesATypeOfDuty()
        CreateAlterDelete(WID.Masters.Inventory.ExciseTypeOfDuty, "frmExciseTypeOfDuty", "txtExciseTypeOfDuty", "tblExciseTypeOfDuty")
    End Sub

    ''' <summary>A tender paid into a ledger is created, altered (no longer in use) and deleted.</summary>
    <Fact>
    Public Sub TenderScreenCreatesAltersAndDeletesATender()
        ' A tender needs an existing ledger to pick. The ledger row is inserted first and its ID
        ' is kept so it can be compared with the saved LedgerID.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Card Bank')")
        Dim ledgerID As Integer = CInt(db.Query("HomeCo", "SELECT ID FROM LEDGER WHERE Name = 'Card Bank'").Rows(0)(0))
        Dim main As MDIMain = MDIMain.DefInstance
        ' Returns the rows of the tender named Card, with the requested columns.
        Dim tender As Func(Of String, DataRowCollection) = Function(cols) db.Query("HomeCo", "SELECT " & cols & " FROM tblTender WHERE Name = 'Card'").Rows
        Try
            main.Show()
            Application.DoEvents()
            Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.POS.Tender)
            Dim f As Form = main.MdiChildren.Single(Function(x) x.GetType().Name = "frmTender")

            Press(f, Keys.Alt Or Keys.C)
            ' More than one control may be named txtName; the visible one is the box the user
            ' types into.
            f.Controls.Find("txtName", True).Single(Function(c) c.Visible).Text = "Card"
            Dim ledger As ComboBox = CType(Box(f, "cboLedger"), ComboBox)
            ' FindStringExact returns -1 when no item matches, which clears the selection and
            ' makes the LedgerID assertion fail.
            ledger.SelectedIndex = ledger.FindStringExact("Card Bank")
            Press(f, Keys.Control Or Keys.A)
            Assert.Equal(ledgerID, CInt(tender("LedgerID, IsInActive")(0)("LedgerID")))
            ' A newly saved tender is stored as active.
            Assert.False(CBool(tender("IsInActive")(0)(0)))

            ' Unchecking the active box and saving again must set IsInActive to true on the same
            ' single row.
            CType(Box(f, "chkIsActive"), CheckBox).Checked = False
            Press(f, Keys.Control Or Keys.A)
            Assert.Equal(1, tender("IsInActive").Count)
            Assert.True(CBool(tender("IsInActive")(0)(0)))

            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim q As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If q IsNot Nothing Then q.DialogResult = DialogResult.Yes
                               End Sub
            t.Start()
            Press(f, Keys.Alt Or Keys.D)
            t.Dispose()
            ' After confirming the delete, no tender named Card remains.
            Assert.Equal(0, tender("ID").Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    ''' <summary>The statutory masters show their name box, labelled, and their other fields.</summary>
    <Fact>
    Public Sub StatutoryMastersShowTheirFieldsLabelled()
        ' Maps each statutory window identifier to the controls its screen must show.
        Dim screens As New Dictionary(Of String, String()) From {
            {WID.Masters.Statutory.TCSNatureOfGoods, {"txtName", "txtSection", "txtPaymentCode", "grd"}},
            {WID.Masters.Statutory.TDSNatureOfPymts, {"txtName", "txtSection", "txtPaymentCode", "grd"}},
            {WID.Masters.Statutory.ServiceCategory, {"txtName", "txtCode", "txtCategoryCode", "txtAccountingCode", "grd"}},
            {WID.Masters.Statutory.DeducteeTypes, {"txtName", "txtResidentialStatus", "txtDeducteeStatus", "grd"}},
            {WID.Masters.Statutory.FBTAssesseeType, {"txtName", "txtResidentialStatus", "txtCollecteeStatus", "grd"}},
            {WID.Masters.Statutory.FBTCategory, {"txtName", "txtSection", "txtPaymentCode", "grd"}}}
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            main.Show()
            Application.DoEvents()
            For Each screen As KeyValuePair(Of String, String()) In screens
                Call New BELMEVEL.Masters.MasterFactory().Show(screen.Key)
                ' Lets the new child become active before ActiveMdiChild is read.
                Application.DoEvents()
                Dim f As Form = main.ActiveMdiChild
                Assert.True(f.Controls.Find("lblName", True).Any(Function(c) c.Visible AndAlso c.Text = "Name"), f.Name)
                For Each field As String In screen.Value
                    ' A control can be Visible yet have a zero size, so width and height are
                    ' checked too; the failure message names the form and the field.
                    Assert.True(f.Controls.Find(field, True).Any(Function(c) c.Visible AndAlso c.Width > 0 AndAlso c.Height > 0), f.Name & "." & field)
                Next
                ' Closes each screen before the next one opens, so ActiveMdiChild always refers to
                ' the screen just opened.
                f.Close()
            Next
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
