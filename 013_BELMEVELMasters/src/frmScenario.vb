' Edits scenarios. Each scenario has a name, three options (include all, exclude all, tracking)
' and two checked lists of the statutory unit's primary voucher types, one to include and one to
' exclude. The scenario field holds the record being edited: it starts as a new one with ID -1, is
' replaced by the scenario picked in the under-view list, and is reset to a new one after each
' save. Saving stores the name and options through the scenario's own Save, then rewrites its
' include and exclude mapping rows from the checked list items. Both lists are rebuilt from the
' database whenever the scenario changes, so their checks show the stored mapping, not earlier
' unsaved clicks.
#Region "Imports"
Imports System.Data.OleDb
Imports System.ComponentModel
#End Region

Partial Friend Class frmScenario
	Inherits MasterBaseNew
	Implements IMultiUserSecurity, IDataEntry, IWindowID
    ''' <summary>
    ''' True while the include/exclude lists differ from what was loaded or saved.
    ''' </summary>
    Private bIsDirty As Boolean

	''' <summary>
	''' This is the record being edited. An ID of -1 means it has not been stored yet. Its ID is
	''' placed directly into the text of the list and under-view queries.
	''' </summary>
	Private scenario As IScenario

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

#Region "Functions & Subs"

#Region "ToggleCreateMode"

	''' <summary>
	''' Passing True clears the name, all three options and every check in both lists (the items
	''' stay) and disables the name box and label. Passing False only enables the name box and
	''' label, leaving all values as they are.
	''' </summary>
	Private Sub ToggleCreateMode(ByVal bCreate As Boolean)
		lbl_Name.Enabled = Not bCreate
		txt_Name.Enabled = Not bCreate
		If bCreate Then
			txt_Name.Text = ""
			Chk_Include.Checked = False
			Chk_Exclude.Checked = False
			Chk_Tracking.Checked = False
			For Each lst As CheckedListBox In New CheckedListBox() {lst_Include, lst_Exclude}
				For i As Integer = 0 To lst.Items.Count - 1
					lst.SetItemChecked(i, False)
				Next
			Next
		End If
	End Sub
#End Region

#Region "FillIncludeExcludeList"
	Private Sub FillIncludeExcludeList()
		' Items show the voucher type name and carry pkPrimaryID as their ID, in pkPrimaryID
		' order; those the scenario includes (excludes) are checked. For an unsaved scenario
		' (ID -1) no mapping rows match, so none is checked.
		FillList(lst_Include, "Select tblPrimaryVoucherType.Primary_VoucherType,tblScenario_Include.pkPrimaryID from tblPrimaryVoucherType,tblScenario_Include	where tblPrimaryVoucherType.PkPrimaryID=tblScenario_Include.PkPrimaryID and fkScenarioID = " & scenario.ID & " order by tblPrimaryVoucherType.PkPrimaryID", "Primary_VoucherType", "pkPrimaryID")
		FillList(lst_Exclude, "Select tblPrimaryVoucherType.Primary_VoucherType,tblScenario_Exclude.pkPrimaryID from tblPrimaryVoucherType,tblScenario_Exclude	where tblPrimaryVoucherType.PkPrimaryID=tblScenario_Exclude.PkPrimaryID and fkScenarioID = " & scenario.ID & " order by tblPrimaryVoucherType.PkPrimaryID", "Primary_VoucherType", "pkPrimaryID")
	End Sub

	''' <summary>
	''' Lists the primary voucher types of the statutory unit in lst (each item shows its name and
	''' carries its pkPrimaryID as its ID) and checks those among the rows of sql (valueMember).
	''' </summary>
	Private Sub FillList(ByVal lst As CheckedListBox, ByVal sql As String, ByVal displayMember As String, ByVal valueMember As String)
		' The items are rebuilt from scratch on each call, so earlier checks are lost and the
		' checked set comes only from the rows of sql.
		lst.Items.Clear()
		For Each dr As DataRow In ConWin.GetDataTable("SELECT Primary_VoucherType, PkPrimaryID FROM tblPrimaryVoucherType WHERE fkStatutoryID = " & ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID & " ORDER BY PkPrimaryID").Rows
			lst.Items.Add(New ListBoxItem(CStr(dr("Primary_VoucherType")), CInt(dr("PkPrimaryID"))))
		Next
		' Each row of sql is compared with every item by ID. A row whose ID is not among the
		' unit's voucher types checks nothing, and an empty result leaves every item unchecked.
		For Each dr As DataRow In ConWin.GetDataTable(sql).Rows
			For i As Integer = 0 To lst.Items.Count - 1
				If CType(lst.Items(i), ListBoxItem).ID = CInt(dr(valueMember)) Then lst.SetItemChecked(i, True)
			Next
		Next
	End Sub
#End Region

#Region "Fill UnderView Combo"
	Private Overloads Sub FillUnderviewCombo()
		' mLoadingData is raised around the refill and the clearing of the selection so the
		' index-change handler ignores both. The current scenario's ID is left out of the query.
		' The refill ends in create mode with every input cleared.
		mLoadingData = True
		FillUnderViewCombo("Select * from tblScenario Where PkSCenarioID Not IN(" & scenario.ID & ") Order By Name", "Name", "PkScenarioID")
		cmbUnderView.SelectedIndex = -1
		mLoadingData = False
		ToggleCreateMode(True)
	End Sub
#End Region

#Region "IDataEntry Implementation"

#Region "SynchronizeData"
	Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
		MyBase.SynchronizeData()
	End Sub
#End Region

#Region "CancelEntry"
	''' <summary>
	''' The lists are reloaded, restoring the stored checks of the current scenario, only when
	''' IsCreated is True. Otherwise nothing happens.
	''' </summary>
	Private Sub CancelEntry() Implements IDataEntry.CancelEntry
		If Me.IsCreated = False Then Exit Sub
		FillIncludeExcludeList()
	End Sub
#End Region

#End Region

#Region "Form level Events"

	Private Sub frmScenario_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The screen starts with a new scenario (ID -1) so the lists show all of the unit's types
		' unchecked before the under-view list is filled.
		scenario = TPPIAPI.Factory.CreateScenario(-1)
		FillIncludeExcludeList()
		' The saved scenarios are picked for altering in the under-view list (the base screen's name strip).
		MyBase.txtName.Visible = False
		pnlMasterName.Visible = True
		FillUnderviewCombo()
		' FillUnderviewCombo has just cleared the inputs in create mode, which disabled the name
		' box. This call enables the name box again.
		ToggleCreateMode(False)
	End Sub

	Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

		' The name box's filter is rebuilt from the open company's features. With no company open,
		' getFeatures gives Nothing and that is what gets passed.
		txt_Name.FilterKey = UtilityLibrary.BuildFilterString(getFeatures)

	End Sub

	''' <summary>The open company's features (Nothing with no company open).</summary>
	Private Function getFeatures() As IFeaturesType
		If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return Nothing
		Return Singleton.BELMEVELInstance.Company.Features
	End Function

	'handles the index change event of the UnderView combo
	Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
		' The handler ignores changes made while the list is being refilled and any selection
		' whose value is not numeric.
		If mLoadingData OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
		If Not cmbUnderView.Text = "" Then
			' The picked scenario is loaded and its lists are rebuilt from its stored mapping
			' before its name and options are shown.
			scenario = TPPIAPI.Factory.CreateScenario(CInt(cmbUnderView.SelectedValue))
			ToggleCreateMode(False)
			FillIncludeExcludeList()
			' The picked scenario's name and options are shown for altering.
			txt_Name.Text = scenario.ScenarioName
			' One row is expected for the ID. If there is none, the three options keep their
			' current checks.
			For Each r As DataRow In ConWin.GetDataTable("SELECT IncludeAll, ExcludeAll, Tracking FROM tblScenario WHERE PkScenarioID = " & scenario.ID).Rows
				Chk_Include.Checked = CBool(r("IncludeAll")) : Chk_Exclude.Checked = CBool(r("ExcludeAll")) : Chk_Tracking.Checked = CBool(r("Tracking"))
			Next
			' The save mode is set to Alter so the next save works on the picked scenario.
			ModeCA = eSaveModeType.Alter
		End If
	End Sub
	Private Sub Chk_Include_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		lst_Exclude.Enabled = False
	End Sub
#End Region

#Region "CreateNew"
	''' <summary>
	''' Starts a new scenario (ID -1) with the name box enabled and focused. CancelEntry then
	''' refills the lists only when IsCreated is True, and IsCreated was just set False, so the
	''' lists keep their current items and checks.
	''' </summary>
	Public Sub CreateNew() Implements IDataEntry.CreateNew
		IsCreated = False
		lbl_Name.Enabled = True
		txt_Name.Enabled = True
		Me.txt_Name.Focus()
		scenario = TPPIAPI.Factory.CreateScenario(-1)
		CancelEntry()
	End Sub
#End Region

#Region "DeleteEntry"
	''' <summary>
	''' The user confirms first, and Cancel leaves everything as it is. After scenario.Delete, the
	''' under-view list is refilled, which also clears the inputs. Any exception from the delete or
	''' the refill shows one message and stops there.
	''' </summary>
	Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
		Try
			If MsgBox("Are you sure you want to delete unit: " & txt_Name.Text, MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
				Exit Sub
			Else
				scenario.Delete()
				FillUnderviewCombo()
			End If
		Catch ex As Exception
			MsgBox("You cannot delete this Unit")
		End Try
	End Sub
#End Region

#Region "PrintDirect"
	Private Sub IDataEntry_PrintDirect() Implements IDataEntry.PrintDirect
	End Sub
#End Region

#Region "PrintPreview"
	Private Sub IDataEntry_PrintPreview() Implements IDataEntry.PrintPreview
	End Sub
#End Region

	''' <summary>
	''' An empty name keeps the focus in the box and shows a message. A name of only spaces passes
	''' this check, but InternalSave rejects it after Trim.
	''' </summary>
	Private Sub txt_Name_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txt_Name.Validating
		If Me.txt_Name.Text = "" Then
			ShowInGrid(Me.txt_Name, "Enter Scenario Name")
			eventArgs.Cancel = True
		End If
	End Sub

	''' <summary>
	''' Checks every item of both lists, checked or not, against the unit's primary voucher types by
	''' the item's trimmed text. If any name is unknown, it stops with a message that lists those
	''' names. Otherwise it replaces the mapping rows of the scenario selected in the under-view
	''' list with the checked items.
	''' </summary>
	Public Sub MapIncludeExcludeVoucherTypes()
		' Do data Verification for primary voucher types in lsr_Include and lsr_Exclude

		'mapping Included vouchers

		Dim strMissingPVTypes_Include As String = ""
		Dim strMissingPVTypes_Exclude As String = ""

		'Start Inclusion
		Dim m_PrimaryVoucherTypes_Include As Collections.PrimaryVoucherTypes

		Dim strQry_PVT_Include As String = "Select primary_VoucherType from tblPrimaryVoucherType where fkStatutoryID =" & Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID
		m_PrimaryVoucherTypes_Include = New Collections.PrimaryVoucherTypes(strQry_PVT_Include, "primary_VoucherType", "primary_VoucherType", "pkPrimaryID", Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID)

		' Search all primary voucher tyes associated with list of Include Voucher Types and check whether it empty or not

		Dim i As Integer
		For i = 0 To lst_Include.Items.Count - 1
			If m_PrimaryVoucherTypes_Include.ContainsKey(CType(lst_Include.Items(i), ListBoxItem).ToString.Trim) = False Then
				' Chr(10) followed by Chr(13) puts each unknown name on a line of its own in the
				' message.
				strMissingPVTypes_Include = strMissingPVTypes_Include & Chr(10) & Chr(13) & CType(lst_Include.Items(i), ListBoxItem).ToString
			End If
		Next

		If strMissingPVTypes_Include.Length > 0 Then
			ShowInGrid(Me.lst_Include, "Following Primary voucher type in Include list is not a Primary Voucher type" & Chr(10) & Chr(13) & strMissingPVTypes_Include)
			Exit Sub
		End If

		'Start Exclusion
		Dim m_PrimaryVoucherTypes_Exclude As Collections.PrimaryVoucherTypes

		Dim strQry_PVT_Exclude As String = "Select primary_VoucherType from tblPrimaryVoucherType where fkStatutoryID =" & Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID
		m_PrimaryVoucherTypes_Exclude = New Collections.PrimaryVoucherTypes(strQry_PVT_Exclude, "primary_VoucherType", "primary_VoucherType", "pkPrimaryID", Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID)

		For i = 0 To lst_Exclude.Items.Count - 1
			If m_PrimaryVoucherTypes_Exclude.ContainsKey(CType(lst_Exclude.Items(i), ListBoxItem).ToString.Trim) = False Then
				strMissingPVTypes_Exclude = strMissingPVTypes_Exclude & Chr(10) & Chr(13) & CType(lst_Exclude.Items(i), ListBoxItem).ToString
			End If
		Next

		If strMissingPVTypes_Exclude.Length > 0 Then
			ShowInGrid(Me.lst_Exclude, "Following Primary voucher type in Exclude list is not a Primary Voucher type" & Chr(10) & Chr(13) & strMissingPVTypes_Exclude)
			Exit Sub
		End If

		' The old rows are deleted before inserting, so the RecordExists check below only stops a
		' second insert when the same ID is checked twice.
		Dim strDelete_Include As String = "Delete * from tblScenario_Include Where fkScenarioId = " & Me.cmbUnderView.SelectedValue
		ConWin.ExecuteQuery(strDelete_Include)

		For i = 0 To lst_Include.CheckedItems.Count - 1
			Dim IncludeListItem As ListBoxItem = CType(lst_Include.CheckedItems(i), ListBoxItem)
			Dim strQry As String = "Select * from tblScenario_Include where fkPrimaryID = " & IncludeListItem.ID & " AND fkScenarioID =" & Me.cmbUnderView.SelectedValue
			If ConWin.RecordExists(strQry) = False Then
				strQry = "Insert into tblScenario_Include (fkPrimaryID,fkScenarioID) values (" & IncludeListItem.ID & "," & Me.cmbUnderView.SelectedValue & ")"
				ConWin.ExecuteQuery(strQry)
			End If
		Next

		Dim strDelete_Exclude As String = "Delete * from tblScenario_Exclude Where fkScenarioId = " & Me.cmbUnderView.SelectedValue
		ConWin.ExecuteQuery(strDelete_Exclude)

		For i = 0 To lst_Exclude.CheckedItems.Count - 1
			Dim ExcludeListItem As ListBoxItem = CType(lst_Exclude.CheckedItems(i), ListBoxItem)

			Dim strQry As String = "Select * from tblScenario_Exclude where fkPrimaryID = " & ExcludeListItem.ID & " AND fkScenarioID =" & Me.cmbUnderView.SelectedValue
			If ConWin.RecordExists(strQry) = False Then
				strQry = "Insert into tblScenario_Exclude (fkPrimaryID,fkScenarioID) values (" & ExcludeListItem.ID & "," & Me.cmbUnderView.SelectedValue & ")"
				ConWin.ExecuteQuery(strQry)
			End If
		Next

	End Sub
	''' <summary>
	''' Rejects a blank or space-only name, then runs the same type-name checks as
	''' MapIncludeExcludeVoucherTypes. A failed check returns False with nothing written. Otherwise
	''' the scenario is stored, its mapping rows are replaced, and the screen moves on to a new
	''' scenario.
	''' </summary>
	Private Function InternalSave() As Boolean

		If txt_Name.Text.Trim() = "" Then
			ShowRequiredFieldErrorBalloon(txt_Name)
			Return False
		End If
		ClearError(txt_Name)
		Dim strMissingPVTypes_Include As String = ""
		Dim strMissingPVTypes_Exclude As String = ""

		' Do IncludeExclude List Data integrity checking
		' each and every vouchertype being added to the either list should be primary voucher types

		Dim m_PrimaryVoucherTypes_Include As Collections.PrimaryVoucherTypes

		Dim strQry_PVT_Include As String = "Select primary_VoucherType from tblPrimaryVoucherType where fkStatutoryID =" & Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID
		m_PrimaryVoucherTypes_Include = New Collections.PrimaryVoucherTypes(strQry_PVT_Include, "primary_VoucherType", "primary_VoucherType", "pkPrimaryID", Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID)

		' Search all primary voucher tyes associated with list of Include Voucher Types and check whether it empty or not

		Dim i As Integer
		For i = 0 To lst_Include.Items.Count - 1
			If m_PrimaryVoucherTypes_Include.ContainsKey(CType(lst_Include.Items(i), ListBoxItem).ToString.Trim) = False Then
				strMissingPVTypes_Include = strMissingPVTypes_Include & Chr(10) & Chr(13) & CType(lst_Include.Items(i), ListBoxItem).ToString
			End If
		Next

		If strMissingPVTypes_Include.Length > 0 Then
			ShowInGrid(Me.lst_Include, "Following Primary voucher type in Include list is not a Primary Voucher type" & Chr(10) & Chr(13) & strMissingPVTypes_Include)
			' Exit Function returns the Boolean default, False, and nothing has been written at
			' this point.
			Exit Function
		End If

		Dim m_PrimaryVoucherTypes_Exclude As Collections.PrimaryVoucherTypes

		Dim strQry_PVT_Exclude As String = "Select primary_VoucherType from tblPrimaryVoucherType where fkStatutoryID =" & Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID
		m_PrimaryVoucherTypes_Exclude = New Collections.PrimaryVoucherTypes(strQry_PVT_Exclude, "primary_VoucherType", "primary_VoucherType", "pkPrimaryID", Me.ConWin.GetConnectionInfo.ActiveStatutoryUnit.StatutoryID)

		For i = 0 To lst_Exclude.Items.Count - 1
			If m_PrimaryVoucherTypes_Exclude.ContainsKey(CType(lst_Exclude.Items(i), ListBoxItem).ToString.Trim) = False Then
				strMissingPVTypes_Exclude = strMissingPVTypes_Exclude & Chr(10) & Chr(13) & CType(lst_Exclude.Items(i), ListBoxItem).ToString
			End If
		Next

		If strMissingPVTypes_Exclude.Length > 0 Then
			ShowInGrid(Me.lst_Exclude, "Following Primary voucher type in Exclude list is not a Primary Voucher type" & Chr(10) & Chr(13) & strMissingPVTypes_Exclude)
			Exit Function
		End If

		' The name and options are stored first. The mapping rows below use scenario.ID as it
		' stands after this call.
		scenario.Save(txt_Name.Text, Me.Chk_Include.Checked, Me.Chk_Exclude.Checked, Me.Chk_Tracking.Checked)

		'Mapping Items in Include List boxes to Include table (Many - Many table) 
		Dim strDelete_Include As String = "Delete * from tblScenario_Include Where fkScenarioId = " & scenario.ID
		' The delete followed by inserts replaces the whole include mapping, so items that are no
		' longer checked lose their rows.
		ConWin.ExecuteQuery(strDelete_Include)

		For i = 0 To lst_Include.CheckedItems.Count - 1
			Dim IncludeListItem As ListBoxItem = CType(lst_Include.CheckedItems(i), ListBoxItem)
			Dim strQry As String = "Select * from tblScenario_Include where fkPrimaryID = " & IncludeListItem.ID & " AND fkScenarioID =" & scenario.ID
			If ConWin.RecordExists(strQry) = False Then
				strQry = "Insert into tblScenario_Include (fkPrimaryID,fkScenarioID) values (" & IncludeListItem.ID & "," & scenario.ID & ")"
				ConWin.ExecuteQuery(strQry)
			End If
		Next

		'Mapping Items in Exclude List boxes to Exclude table (Many - Many table)
		Dim strDelete_Exclude As String = "Delete * from tblScenario_Exclude Where fkScenarioId = " & scenario.ID
		' The exclude mapping is replaced the same way, independently of the include mapping.
		ConWin.ExecuteQuery(strDelete_Exclude)

		For i = 0 To lst_Exclude.CheckedItems.Count - 1
			Dim ExcludeListItem As ListBoxItem = CType(lst_Exclude.CheckedItems(i), ListBoxItem)

			Dim strQry As String = "Select * from tblScenario_Exclude where fkPrimaryID = " & ExcludeListItem.ID & " AND fkScenarioID =" & scenario.ID
			If ConWin.RecordExists(strQry) = False Then
				strQry = "Insert into tblScenario_Exclude (fkPrimaryID,fkScenarioID) values (" & ExcludeListItem.ID & "," & scenario.ID & ")"
				ConWin.ExecuteQuery(strQry)
			End If
		Next

		' When IsCreated is False, the under-view list is refilled, which clears the inputs,
		' before its selection is set to the saved ID.
		If Me.IsCreated = False Then Me.FillUnderviewCombo()
		Me.cmbUnderView.SelectedValue = scenario.ID
		' The screen is cleared for the next scenario, so the next save adds one.
		scenario = TPPIAPI.Factory.CreateScenario(-1)


		InternalSave = True


	End Function

	''' <summary>
	''' Clones the current scenario and saves the clone under the name box's text. The clone is then
	''' given the logical ID that Factory derives from the original's, and InternalSave stores its
	''' options and mappings. Nothing happens when there is no current scenario.
	''' </summary>
	Private Function InternalSaveAs(ByVal newName As String) As Boolean
		'safety check
		Dim scenarioBase As TPPIAPI.Scenario = scenario
		If scenarioBase Is Nothing Then Exit Function

		'duplicate the scenario base
		scenario = DirectCast(scenarioBase.Clone(), IScenario)
		scenario.Save(txt_Name.Text, scenario.ID)

		'give the logical ID to this record
		scenario.logicalID = TPPIAPI.Factory.GetLogicalIDFromID(GetType(TPPIAPI.Scenario), scenarioBase.logicalID)
		'now save the remaining information
		InternalSave()

	End Function

	Public Function Save() As Boolean Implements IDataEntry.Save
		Return InternalSave()
	End Function

	Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
		'get the required information first
		'name
		If Not scenario Is Nothing Then
			' A scenario with ID -1 has not been stored, so no copy is made and a message is shown
			' instead. Otherwise the Save As dialog opens with the current name, and
			' InternalSaveAs runs on OK.
			If scenario.ID = -1 Then
				ShowInGrid(Me, "Scenario information must be saved first")
			Else
				Dim SaveForm As New frmSaveAs(scenario.Name)
				If SaveForm.ShowDialog() = DialogResult.OK Then
					InternalSaveAs(SaveForm.NewName)
				End If
			End If
		End If
	End Function


#Region "SaveValidate"
	<Obsolete()> Private Function CheckGrdDuplicationBeforeSave() As Boolean
		Return True
	End Function
#End Region
#End Region

#Region "Interface Implementations"

#Region "IDataEntry"

#Region "GetWindowID"
	Function GetWindowID() As String Implements IWindowID.GetWindowID
		Return Me.GetType().FullName
	End Function
#End Region

#End Region

#End Region

	''' <summary>
	''' The window reports the Masters security ID.
	''' </summary>
	Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
		Return MultiUserSecurity.Masters
	End Function

	Private Sub Chk_Include_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Chk_Include.Validating
		' Checking include-all disables the exclude list, and unchecking it enables the list
		' again. This happens when the box loses validation focus, not on the click itself.
		If Chk_Include.Checked = True Then lst_Exclude.Enabled = False Else lst_Exclude.Enabled = True
	End Sub

	Private Sub Chk_Exclude_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Chk_Exclude.Validating
		' This mirrors the include box: checking exclude-all disables the include list, and
		' unchecking it enables the list again.
		If Chk_Exclude.Checked = True Then lst_Include.Enabled = False Else lst_Include.Enabled = True
	End Sub

	Private Sub Chk_Tracking_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Chk_Tracking.Validating
		' bIsDirty is set on every validation of the box, even when the check did not change.
		bIsDirty = True
	End Sub

#Region "Show Search Master"

	Protected Overrides Sub ShowSearchMaster()
		' Pending UI messages are processed before the search dialog opens. The dialog lists
		' scenario names. A picked name becomes the under-view text, and an empty key (nothing
		' picked) leaves the text unchanged.
		Application.DoEvents()
		Dim pDsp As New searchDsp("select Name AS [Scenario Name] from tblscenario", "Scenario Search", "132,533", "24,308,164")
		pDsp.ShowDisplay()
		If pDsp.GetKey <> "" Then
			Me.cmbUnderView.Text = pDsp.GetKey
		End If

	End Sub
#End Region

	Private Sub lst_Exclude_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		bIsDirty = True
	End Sub

	Private Sub lst_Include_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		bIsDirty = True
	End Sub
End Class
