' A Windows Forms entry screen for the address details of a ledger. Picking an entry in the
' under-view combo loads that detail, makes it the current Address and copies its values into the
' fields. Each field's Validating handler writes the edited value back into Address, and the
' TextChanged handlers mirror typed values onto a preview card of labels. Saving first pushes
' every field through validation, then asks the save dialog, writes through Address and resets the
' screen to a fresh record. Draw and EntryMode are always switched together by ToggleCreateMode,
' and they decide whether validation runs and whether Save proceeds.
#Region " Imports "
Imports BELMEVEL.BL
Imports BELMEVEL.Core
Imports BELMEVEL.UI.Controls
Imports TPPIAPI

Imports WCLcs
Imports WCLcs.Library
Imports WCLcs.WinForm

Imports System.ComponentModel

#End Region

#Region " frmAddress "
''' <summary>
''' Frm Class for Finance Addresses
''' </summary>
''' <remarks></remarks>
Partial Public Class frmAddress
	Inherits MasterBaseNew
	Implements IWindowID, IDataEntry

#Region " CTor "
	''' <summary>
	''' Takes the ledger that new addresses are created under; owner may be Nothing, in which case
	''' new addresses come from the type factory instead.
	''' </summary>
	Public Sub New(ByVal owner As ILedger)
		MyBase.New()

		' Call Windows Form Desinger Code
		Me.InitializeComponent()
		' The ledger has to be stored before NewAddress runs, because NewAddress reads it to
		' decide where the blank record comes from.
		Me.ledger = owner
		Me.Address = NewAddress()

	End Sub
#End Region

#Region "Declarations"
	''' <summary>
	''' The record being edited or created; it is replaced on each selection in the under-view combo
	''' and on each CreateNew, and every Validating handler writes into whichever instance is
	''' current.
	''' </summary>
	Private Address As ILedgerAddressDetail
	''' <summary>
	''' The owning ledger from the constructor; it is only read by NewAddress.
	''' </summary>
	Private ledger As ILedger

#End Region

#Region "Form Functions"

       ''' <summary>
       ''' The window id follows the current Address, so it changes when a saved entry is loaded or
       ''' a blank record replaces it.
       ''' </summary>
       Public Function GetWindowID() As String Implements IWindowID.GetWindowID
           Return Me.Address.DetailId
       End Function

#End Region

#Region "Events"

       ''' <summary>
       ''' Runs the one-time setup: anchoring, the state list, the under-view list and a repaint.
       ''' </summary>
       Private Sub frmAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
           ' When the licence check reports a freeze, the form returns before any combo is filled,
           ' so the state combo stays empty.
           If Utilfuncs.CheckLicenceStatusAndFreeze Then
               Return
           End If

           Call formatAddress()
           Call FillStateCombo()
           Call FillUnderViewCombo()
           Refresh()
       End Sub

       ''' <summary>
       ''' Loads the picked entry from storage and, only if that succeeds, switches the screen out
       ''' of create mode and shows the entry.
       ''' </summary>
       Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

           Dim detail As IAddressDetailInfo
           Dim error_string As String

           ' SelectedItem is an Object and is converted to IAddressDetailInfo on assignment; an
           ' empty selection gives Nothing and the handler does nothing.
           detail = Me.cmbUnderView.SelectedItem


           ' ToggleCreateMode(False) sets Draw and EntryMode to True, so after a successful load
           ' the field checks are skipped and InternalSave returns False at its AlterData test.
           If detail IsNot Nothing Then

               'try to load the ledger to the view from the database
               If detail.Load Then

                   'ledger loaded
                   'so now fill in the detail form

                   'close of create mode here
                   'this will disable the create button in the controlbox toolbar
                   Call ToggleCreateMode(False)

                   ' fill in the address object we will use to save data if the user
                   ' presses save button
                   Me.Address = detail
                   ' Bind the fields in the detail form
                   Me.BindFields(detail)

               Else
                   ' The detail's own error description is preferred; the factory message is only
                   ' a fallback when Load failed without recording an error.
                   If detail.Error IsNot Nothing Then
                       error_string = detail.Error.Description
                   Else
                       error_string = ErrorFactory.GetError("DALLoadFailed", "Address Detail", detail.DetailId, "Database error unknown. Please retry.").Description
                   End If

                   ' A failed load leaves Address and the fields as they were, so the previous
                   ' record stays in edit.
                   MessageBox.Show(error_string, "Tally", MessageBoxButtons.OK, MessageBoxIcon.Error)
               End If

           End If

       End Sub

       ''' <summary>A blank address of the ledger the screen was opened for (its LedgerID), or a free one.</summary>
       Private Function NewAddress() As ILedgerAddressDetail
           ' With an owning ledger, the blank row comes from that ledger; otherwise the factory
           ' builds a record with no ledger.
           If ledger IsNot Nothing Then Return ledger.CreateAddressDetailsRow()
           Return TypeFactory.CreateType(Of ILedgerAddressDetail)()
       End Function

       Public Sub CancelEntry() Implements IDataEntry.CancelEntry

       End Sub

       ''' <summary>
       ''' Resets the screen to an empty record: the card goes back to its captions, a new Address
       ''' is bound, focus goes to the name box and create mode is switched on.
       ''' </summary>
       Public Sub CreateNew() Implements IDataEntry.CreateNew
           'Check the license status
           If Utilfuncs.CheckLicenceStatusAndFreeze Then
               ' A frozen licence leaves Address and the fields untouched.
               Exit Sub
           End If

           ' The card is reset before binding, because binding the blank record raises
           ' TextChanged, and those handlers only overwrite a card label when the new text is not
           ' empty.
           Call clearCard()

           ' fill in the detail creating a new ledger object 
           Me.Address = NewAddress()

           'call the bind functionality for the address
           Me.BindFields(Address)

           ' focus the address name
           Me.txtAddressName.Focus()

           ' toggle the screen into create mode
           Call Me.ToggleCreateMode(True)

       End Sub


       ''' <summary>
       ''' Puts each preview label back to the caption of its matching field label, for example
       ''' lblCardCity takes lblCity's text. The state-and-pin label is not reset here.
       ''' </summary>
       Private Sub clearCard()
           lblCardAddress.Text = Me.lblAddress.Text
           lblCardCompnay.Text = Me.lblCompanyName.Text
           lblCardContactPerson.Text = Me.lblContactPerson.Text
           lblCardEMail.Text = Me.lblEMail.Text
           lblCardFax.Text = Me.lblFax.Text
           lblCardPhone.Text = Me.lblBusinessPhone.Text
           lblCardCity.Text = Me.lblCity.Text
           lblCardCountry.Text = Me.lblCountry.Text

       End Sub

       Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

       End Sub

       Public Sub PrintDirect() Implements IDataEntry.PrintDirect

       End Sub

       Public Sub PrintPreview() Implements IDataEntry.PrintPreview

       End Sub

       ''' <summary>
       ''' Both the toolbar save and a save from the dialog end in InternalSave, which returns False
       ''' on cancel, on a storage error, or while an existing entry is loaded.
       ''' </summary>
       Public Function Save() As Boolean Implements IDataEntry.Save
           Return Me.InternalSave

       End Function

       ''' <summary>
       ''' The empty string passed here is not Nothing, so InternalSaveAs does call Address.SaveAs
       ''' with it.
       ''' </summary>
       Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
           Return Me.InternalSaveAs("") ' implied save as
       End Function

       Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

       End Sub

       Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged

       End Sub

       ''' <summary>
       ''' Order matters: fields are focused first so their Validating handlers copy text into
       ''' Address, and only then is IsDirty checked. Checking first would miss edits still sitting
       ''' in the controls.
       ''' </summary>
       Private Function InternalSave() As Boolean
           Dim error_string As String

           ' handle the "alter" case, ie only one thing saved at a time
           If Me.AlterData Then Return False

           ' set the focus to all fields so they will propage data into
           ' the underlying object model
           Me.FocusFields()

           ' An unchanged record counts as saved: True is returned, the dialog is not shown and
           ' the screen is not reset.
           If Not Address.IsDirty Then Return True ' exit now, cos nothing has changed

           ' ok disp the report save dialog
           Dim ret As UtilityLibrary.FromSaveAlter = frmSaveAlter.SaveDialog()

           ' if its just cancel, exit
           If ret.Cancel Then
               Return False
           End If

           ' if its the save as option
           If ret.SaveAs Then
               Me.InternalSaveAs(ret.NewName)
           End If

           ' now finally we do the save
           If TallyMainNew.IsDBWrite Then
               ' try to save the database
               If Not Address.Save Then

                   ' thers an error in Dal show it and bail
                   If Address.Error IsNot Nothing Then
                       error_string = Address.Error.Description
                   Else
                       error_string = ErrorFactory.GetError("DALSaveFailed", "Address Detail", Address.DetailId, "Database error unknown. Please retry.").Description
                   End If

                   MessageBox.Show(error_string, "Tally Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                   ' On a storage error the method returns before the reset, so the user's entry
                   ' stays on screen to be corrected.
                   Return False
               End If
           End If

           ' toggle the screen conmtrols to create mode
           Call Me.ToggleCreateMode(True)

           ' After a save the entry picked in the under-view combo is removed from its items, then
           ' a blank record replaces Address.
           Dim itm As IAddressDetailInfo = Me.cmbUnderView.SelectedItem

           If itm IsNot Nothing Then
               Me.cmbUnderView.Items.Remove(itm)
           End If

           ' When IsDBWrite is False, nothing is written, but the screen is still reset and True
           ' is returned.
           CreateNew()
           Return True
       End Function

       ''' <summary>
       ''' A Save As is attempted only when newName is set. Either way, unless
       ''' SaveAs itself returns False, the form resets to a new record and True is returned.
       ''' </summary>
       Private Function InternalSaveAs(ByVal newName As String) As Boolean
           ' Only Nothing skips the rename; any string, even an empty one, goes to Address.SaveAs,
           ' and its failure is the only path that returns False.
           If newName IsNot Nothing Then
               ' do the save as
               If Not Me.Address.SaveAs(newName) Then
                   Return False
               End If
           End If

           ' The same reset as after a save: create mode on, the picked combo entry removed, then
           ' a new blank record.
           Call Me.ToggleCreateMode(True)

           Dim itm As IAddressDetailInfo = Me.cmbUnderView.SelectedItem

           If itm IsNot Nothing Then
               Me.cmbUnderView.Items.Remove(itm)
           End If

           CreateNew()
           Return True
       End Function

       ''' <summary>
       ''' to set up the style data format , culture data and others
       ''' </summary>
       ''' <remarks></remarks>

       Private Sub ConfigureDateControls()

           ' Both pickers show dates in the current thread's culture using the shared
           ' TypeHelper.DateFormat pattern; Custom must be set for CustomFormat to take effect.
           Me.dtAnniversary.Culture = System.Threading.Thread.CurrentThread.CurrentCulture
           Me.dtAnniversary.CustomFormat = TypeHelper.DateFormat
           Me.dtAnniversary.Format = DateTimePickerFormat.Custom

           Me.dtBirthday.Culture = System.Threading.Thread.CurrentThread.CurrentCulture
           Me.dtBirthday.CustomFormat = TypeHelper.DateFormat
           Me.dtBirthday.Format = DateTimePickerFormat.Custom

       End Sub

       ''' <summary>
       ''' Sets the anchoring of the address name controls
       ''' </summary>
       ''' <remarks></remarks>
       Private Sub formatAddress()
           ' Anchoring both to top and left keeps the name label and box fixed in place when the
           ' form is resized.
           Me.lblAddressName.Anchor = AnchorStyles.Top Or AnchorStyles.Left
           Me.txtAddressName.Anchor = AnchorStyles.Top Or AnchorStyles.Left

       End Sub

       ''' <summary>
       ''' called when your selecting an existing address or creating an address. Depending on the input flag (bCreate)
       ''' it disables functions accordingly.
       ''' </summary>
       ''' <param name="bCreate"></param>
       ''' <remarks></remarks>
       Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

           ' store the draw value
           Me.Draw = Not bCreate
           ' set the entry mode
           Me.EntryMode = Not bCreate
           ' set the create new button on the control panel enable value
           Call Me.AllowNewButton(Not bCreate)
       End Sub

       ''' <summary>
       ''' The state list is taken from the application's shared components under the "States" key
       ''' and must be a StatesList, since it is assigned without a check.
       ''' </summary>
       Private Sub FillStateCombo()
           Dim StateList As StatesList = AppStartUp.Utils.Components("States")
           StateList.FillXpCombo(Me.cboState)
       End Sub

       Private Sub FillUnderViewCombo()
       End Sub

       ''' <summary>
       ''' True while an existing entry is on screen (not create mode); set by ToggleCreateMode.
       ''' </summary>
       Private Property EntryMode As Boolean

       ''' <summary>
       ''' True in alter mode, where Save leaves the entry alone.
       ''' </summary>
       Private ReadOnly Property AlterData As Boolean
           Get
               ' Alter mode is the same flag as EntryMode, so it is True exactly while a loaded
               ' entry is on screen after ToggleCreateMode(False).
               Return EntryMode
           End Get
       End Property

       ''' <summary>
       ''' Enables or disables the create-new button of the control panel.
       ''' </summary>
       Private Sub AllowNewButton(ByVal bAllow As Boolean)
           ' ToggleCreateMode passes Not bCreate here, so entering create mode (True) hides the
           ' create-new button, and loading an entry shows it.
           Me.ShowCreateNew = bAllow
       End Sub

       ''' <summary>
       ''' Shows the detail's values in the fields.
       ''' </summary>
       Private Sub BindFields(ByVal detail As ILedgerAddressDetail)
           ' Setting each Text raises that control's TextChanged when the value differs, so
           ' binding also refreshes the preview card.
           Me.txtAddressName.Text = detail.Name
           Me.txtContactPerson.Text = detail.Contact
           Me.txtCompanyName.Text = detail.CompanyName
           Me.txtCity.Text = detail.City
           Me.cboState.Text = detail.State
           Me.txtPinCode.Text = detail.Pin
           Me.txtCountry.Text = detail.Country
           Me.txtBusinessPhone.Text = detail.Phone
           Me.txtFax.Text = detail.Fax
           Me.txtEMail.Text = detail.EMail
           Me.meAddress.Text = detail.Address
           Me.txtJobTitle.Text = detail.JobTitle
           Me.txtDepartment.Text = detail.Department
           Me.txtBusinessPhone2.Text = detail.Phone2
           Me.txtMobile.Text = detail.Mobile
           ' Date.MinValue marks an unset date; in that case the picker keeps whatever value it
           ' already showed, and that value is written back into Address on the next validation.
           If detail.Anniversary <> Date.MinValue Then Me.dtAnniversary.Value = detail.Anniversary
           If detail.Birthdate <> Date.MinValue Then Me.dtBirthday.Value = detail.Birthdate
           Me.txtHomePhone.Text = detail.HomePhone
           Me.txtHomePhone2.Text = detail.HomePhone2
       End Sub

       ''' <summary>
       ''' Passes the focus through every field, so each one's Validating copies its value into
       ''' Address.
       ''' </summary>
       Private Sub FocusFields()
           ' The controls are focused in the listed order; moving focus off each one raises its
           ' Validating, which copies its value into Address.
           For Each ctl As Control In New Control() {txtAddressName, txtContactPerson, txtCompanyName, txtCity, cboState, txtPinCode, txtCountry, txtBusinessPhone, txtFax, txtEMail, meAddress, txtJobTitle, txtDepartment, txtBusinessPhone2, txtMobile, dtAnniversary, dtBirthday, txtHomePhone, txtHomePhone2}
               ctl.Focus()
           Next
           ' ValidateChildren raises Validating on the remaining children as well, including the
           ' last control in the list, which was left holding the focus.
           Me.ValidateChildren()
       End Sub


       ''' <summary>
       ''' This pattern repeats for every field below: ValidateString runs only while Draw is False
       ''' (create mode), with per-field bounds such as 1 and 100 here, and the value is copied into
       ''' Address afterwards either way.
       ''' </summary>
       Private Sub txtAddressName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAddressName.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtAddressName, e, 1, 100)
           End If
           ' The assignment sits outside the check, so even text that set e.Cancel is stored in
           ' Address.
           Me.Address.Name = Me.txtAddressName.Text
       End Sub

       ''' <summary>
       ''' Contact person, company, pin, phones, fax, e-mail, job title, department and home phones
       ''' get 0 as their first bound, while name, city and country get 1.
       ''' </summary>
       Private Sub txtContactPerson_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtContactPerson.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtContactPerson, e, 0, 75)
           End If
           Me.Address.Contact = Me.txtContactPerson.Text
       End Sub


       Private Sub txtCompanyName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompanyName.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtCompanyName, e, 0, 75)
           End If
           Me.Address.CompanyName = Me.txtCompanyName.Text
       End Sub

       Private Sub txtCity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCity.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtCity, e, 1, 50)
           End If
           Me.Address.City = Me.txtCity.Text
       End Sub

       Private Sub cboState_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboState.Validating

       End Sub

       Private Sub txtPinCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPinCode.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtPinCode, e, 0, 10)
           End If
           Me.Address.Pin = Me.txtPinCode.Text
       End Sub

       Private Sub txtCountry_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCountry.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtCountry, e, 1, 60)
           End If
           Me.Address.Country = Me.txtCountry.Text
       End Sub

       Private Sub txtBusinessPhone_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBusinessPhone.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtBusinessPhone, e, 0, 50)
           End If
           Me.Address.Phone = Me.txtBusinessPhone.Text
       End Sub

       Private Sub txtFax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFax.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtFax, e, 0, 50)
           End If
           Me.Address.Fax = Me.txtFax.Text
       End Sub

       Private Sub txtEMail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEMail.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtEMail, e, 0, 50)
           End If
           Me.Address.Email = Me.txtEMail.Text
       End Sub

       Private Sub meAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles meAddress.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.meAddress, e, 0, 100)
           End If
           Me.Address.Address = Me.meAddress.Text
       End Sub
       Private Sub txtJobTitle_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtJobTitle.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtJobTitle, e, 0, 50)
           End If
           Me.Address.Jobtitle = Me.txtJobTitle.Text
       End Sub

       Private Sub txtDepartment_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDepartment.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtDepartment, e, 0, 50)
           End If
           Me.Address.Department = Me.txtDepartment.Text
       End Sub

       Private Sub txtBusinessPhone2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBusinessPhone2.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtBusinessPhone2, e, 0, 50)
           End If
           Me.Address.Phone2 = Me.txtBusinessPhone2.Text
       End Sub

       Private Sub txtMobile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMobile.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtMobile, e, 0, 50)
           End If
           Me.Address.Mobile = Me.txtMobile.Text
       End Sub

       ''' <summary>
       ''' Dates go through ValidateDate under the same Draw condition, then the picker value is
       ''' stored unconditionally.
       ''' </summary>
       Private Sub dtAnniversary_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtAnniversary.Validating
           If Not Me.Draw Then
               Me.ValidateDate(Me.dtAnniversary, e)
           End If

           ' A picker always holds a date, so the stored Anniversary is never Date.MinValue after
           ' validation, even when it was unset when bound.
           Me.Address.Anniversary = Me.dtAnniversary.Value
       End Sub

       Private Sub dtBirthday_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtBirthday.Validating
           If Not Me.Draw Then
               Me.ValidateDate(Me.dtBirthday, e)
           End If

           Me.Address.Birthdate = Me.dtBirthday.Value
       End Sub

       Private Sub txtHomePhone_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHomePhone.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtHomePhone, e, 0, 50)
           End If
           Me.Address.Homephone = Me.txtHomePhone.Text
       End Sub

       Private Sub txtHomePhone2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHomePhone2.Validating
           If Not Me.Draw Then
               Me.ValidateString(Me.txtHomePhone2, e, 0, 50)
           End If
           Me.Address.Homephone2 = Me.txtHomePhone2.Text
       End Sub

       ''' <summary>
       ''' The card label is shown on every change but only overwritten when text is present;
       ''' clearing the box leaves the last text on the card. For example, typing "Ann" then
       ''' deleting it all leaves "Ann" showing.
       ''' </summary>
       Private Sub txtContactPerson_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactPerson.TextChanged
           Me.lblCardContactPerson.Show()
           If Not String.IsNullOrEmpty((Me.txtContactPerson.Text)) Then
               Me.lblCardContactPerson.Text = Me.txtContactPerson.Text
           End If

       End Sub

       Private Sub txtCompanyName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged
           Me.lblCardCompnay.Show()
           If Not String.IsNullOrEmpty((Me.txtCompanyName.Text)) Then
               Me.lblCardCompnay.Text = Me.txtCompanyName.Text
           End If

       End Sub


       Private Sub txtBusinessPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBusinessPhone.TextChanged
           Me.lblCardPhone.Show()
           If Not String.IsNullOrEmpty((Me.txtBusinessPhone.Text)) Then
               Me.lblCardPhone.Text = Me.txtBusinessPhone.Text
           End If
       End Sub


       Private Sub txtFax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
           Me.lblCardFax.Show()
           If Not String.IsNullOrEmpty((Me.txtFax.Text)) Then
               Me.lblCardFax.Text = Me.txtFax.Text
           End If
       End Sub

       Private Sub txtCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged
           Me.lblCardCity.Show()
           If Not String.IsNullOrEmpty(Me.txtCity.Text) Then
               Me.lblCardCity.Text = Me.txtCity.Text
           End If
       End Sub

       Private Sub txtCountry_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCountry.TextChanged
           Me.lblCardCountry.Show()
           If Not String.IsNullOrEmpty((Me.txtCountry.Text)) Then
               Me.lblCardCountry.Text = Me.txtCountry.Text
           End If
       End Sub

       Private Sub cboState_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
       End Sub

       ''' <summary>
       ''' The state and pin are appended to whatever the card label already holds rather than
       ''' replacing it.
       ''' </summary>
       Private Sub cboState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.SelectedIndexChanged
           Me.lblCardStateAndPinCode.Show()
           If Not String.IsNullOrEmpty((Me.cboState.Text)) Then
               ' Trace: with the label holding "A", state "S" and pin "7", this gives "A, S", and
               ' the pin step then gives "A, S,7".
               Me.lblCardStateAndPinCode.Text = lblCardStateAndPinCode.Text.Trim & ", " & Me.cboState.Text
               If Not String.IsNullOrEmpty((Me.txtPinCode.Text)) Then
                   ' The pin is joined with a comma and no space, unlike the ", " used by the pin
                   ' handler.
                   Me.lblCardStateAndPinCode.Text = lblCardStateAndPinCode.Text & "," & Me.txtPinCode.Text
               End If
           End If

       End Sub


       ''' <summary>
       ''' Each pin change appends to the card's current text, the same way the state handler does.
       ''' </summary>
       Private Sub txtPinCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPinCode.TextChanged
           Me.lblCardStateAndPinCode.Show()
           If Not String.IsNullOrEmpty((Me.txtPinCode.Text)) Then
               ' Trace: label "A", pin "7", state "S" gives "A, S" here and "A, S, 7" on the next
               ' line; with an empty state it gives "A, " and stops.
               Me.lblCardStateAndPinCode.Text = lblCardStateAndPinCode.Text.Trim & ", " & Me.cboState.Text
               If Not String.IsNullOrEmpty(Me.cboState.Text) Then
                   Me.lblCardStateAndPinCode.Text = lblCardStateAndPinCode.Text.Trim & ", " & Me.txtPinCode.Text
               End If
           End If

       End Sub

       Private Sub txtEMail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
           Me.lblCardEMail.Show()
           If Not String.IsNullOrEmpty((Me.txtEMail.Text)) Then
               Me.lblCardEMail.Text = Me.txtEMail.Text
           End If
       End Sub

       ''' <summary>
       ''' Same rule as the other card labels: text is only copied when present, so an emptied
       ''' address box leaves the old text showing.
       ''' </summary>
       Private Sub meAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles meAddress.TextChanged
           Me.lblCardAddress.Show()
           If Not String.IsNullOrEmpty((Me.meAddress.Text)) Then
               Me.lblCardAddress.Text = Me.meAddress.Text
               ' The height is set to 24 while the current width is kept, and this runs on every
               ' non-empty change.
               lblCardAddress.Size = New Size(lblCardAddress.Width, 24)


           End If
       End Sub

#End Region
End Class
#End Region
