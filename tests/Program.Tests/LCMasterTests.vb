' Exercises the letter-of-credit master form on HomeCo by driving it the way a user would. Key
' presses are sent through the form's non-public ProcessCmdKey, and checkbox clicks through
' Control.OnClick, both called by reflection. Results are then checked in tblLCMaster. Modal
' dialogs that the form opens during a call are handled by a Windows Forms Timer created before
' that call and disposed after it. The timer's ticks run on the UI thread inside the dialog's own
' message loop, so a tick can answer, fill in or close the dialog and let the blocked call return.
' Each test shows and then disposes MDIMain.DefInstance.
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>The letter-of-credit master (013 frmLCMaster) and its detail screens on the company database HomeCo.</summary>
<Collection("Company")>
Public Class LCMasterTests
    ''' <summary>
    ''' The shared company database fixture, used to query HomeCo after the form saves.
    ''' </summary>
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Shows the MDI parent and pumps messages before the master is shown, so the child has a shown
    ''' parent. Single fails if there is no frmLCMaster child, or more than one.
    ''' </summary>
    Private Shared Function OpenLCMaster(ByVal main As MDIMain) As Form
        main.Show()
        Application.DoEvents()
        Call New BELMEVEL.Masters.MasterFactory().Show(WID.Masters.LCManagement.LCMaster)
        Return main.MdiChildren.Single(Function(f) f.GetType().Name = "frmLCMaster")
    End Function


    <Fact>
    Public Sub LCMasterSavesANewLCRowAndDeleteRemovesIt()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            Dim lc As Form = OpenLCMaster(main)
            Assert.Equal("Name", Field(lc, "lblName").Text)
            ' ProcessCmdKey is non-public, so it is reached by reflection; an empty Message is
            ' enough because only the key data is passed on.
            Dim press As MethodInfo = lc.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' Alt+C clears the form for a new entry before the fields are set.
            press.Invoke(lc, New Object() {New Message, Keys.Alt Or Keys.C})
            Field(lc, "txtName").Text = "Import LC 7"
            CType(Field(lc, "chkCostingDetails"), CheckBox).Checked = True
            ' Ctrl+A saves; the query then requires costing ticked and indent unticked, matching
            ' the one flag that was set.
            press.Invoke(lc, New Object() {New Message, Keys.Control Or Keys.A})
            Assert.Equal(1, db.Query("HomeCo", "SELECT iLCMasterId FROM tblLCMaster WHERE LCName = 'Import LC 7' AND MaintainCostingDetails = 1 AND MaintainIndentInformation = 0").Rows.Count)

            ' The delete asks for confirmation in a modal box; each 200 ms tick answers the most
            ' recently opened modal form with Yes.
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If box IsNot Nothing Then box.DialogResult = DialogResult.Yes
                               End Sub
            t.Start()
            press.Invoke(lc, New Object() {New Message, Keys.Alt Or Keys.D})
            ' Disposing the timer after the call returns stops it from answering anything in later
            ' steps.
            t.Dispose()
            Assert.Equal(0, db.Query("HomeCo", "SELECT iLCMasterId FROM tblLCMaster WHERE LCName = 'Import LC 7'").Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TickingAMaintainFlagOpensItsDetailsScreen()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            Dim lc As Form = OpenLCMaster(main)
            Dim seen As New List(Of String)
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' Every open modal form is recorded and closed, so each
                                   ' checkbox click returns before the next one is sent.
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       ' The record is the type name plus the text of the first
                                       ' Label found among the children of the form's top-level
                                       ' controls. Take(1) makes the joined part a single label
                                       ' text, or empty.
                                       seen.Add(box.GetType().Name & ":" & String.Join(",", box.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of Label)().Select(Function(l) l.Text).Take(1)))
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
            For Each flag As String In {"chkIndentInformation", "chkTransactionDetails", "chkMaterialReceivingDetails", "chkCostingDetails"}
                ' Raising OnClick directly runs the checkbox's click handling, which opens that
                ' flag's details screen.
                click.Invoke(Field(lc, flag), New Object() {EventArgs.Empty})
            Next
            t.Dispose()
            Assert.Contains("frmLCIndentInformation:#Name Of Commodity (Material):", seen)
            Assert.Contains("frmLCTransactionDetails:LC TRANSACTION DETAILS", seen)
            Assert.Contains("frmLCMaterialReceivingDetails:Goods Received Qty", seen)
            Assert.Contains("frmLCCostingDetails:Bank Commission", seen)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub MaterialReceivingDetailsAreSavedWithTheLC()
        Dim main As MDIMain = MDIMain.DefInstance
        Try
            Dim lc As Form = OpenLCMaster(main)
            Dim press As MethodInfo = lc.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            press.Invoke(lc, New Object() {New Message, Keys.Alt Or Keys.C})
            Field(lc, "txtName").Text = "Import LC 8"
            ' The accepted flag makes sure the details are filled only once, even if the dialog is
            ' shown again on later ticks.
            Dim accepted As Boolean
            Dim t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If box Is Nothing Then Return
                                   If box.GetType().Name = "frmLCMaterialReceivingDetails" AndAlso Not accepted Then
                                       ' Every amount field gets the text 120; the query below
                                       ' checks GoodReceivedQty = 120.
                                       For Each n As String In {"txtGoodsReceivedQty", "txtCurrencyRate", "txtCommInvoiceQty", "txtCommInvoiceValue", "txtCustomInvoiceValue", "txtInsuranceAmount"}
                                           Field(box, n).Text = "120"
                                       Next
                                       Field(box, "txtVesselName").Text = "MV Star"
                                       CType(box.Controls.Find("ButtonOK", True).Single(), Button).PerformClick()
                                       ' When OK sets DialogResult to OK, the dialog closes on its
                                       ' own, so the tick returns without calling Close. Any other
                                       ' modal, or a refused OK, is closed below.
                                       accepted = box.DialogResult = DialogResult.OK
                                       If accepted Then Return
                                   End If
                                   box.Close()
                               End Sub
            t.Start()
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Field(lc, "chkMaterialReceivingDetails"), New Object() {EventArgs.Empty})
            t.Dispose()
            Assert.True(accepted, "the details dialog's OK closes it with OK")
            ' Saving after the dialog closes shows that the accepted details are stored in the LC
            ' row itself.
            press.Invoke(lc, New Object() {New Message, Keys.Control Or Keys.A})
            Assert.Equal(1, db.Query("HomeCo", "SELECT iLCMasterId FROM tblLCMaster WHERE LCName = 'Import LC 8' AND VesselName = 'MV Star' AND GoodReceivedQty = 120 AND MaintainMaterialReceivingDetails = 1").Rows.Count)
        Finally
            main.Hide()
            main.Dispose()
        End Try
    End Sub
End Class
