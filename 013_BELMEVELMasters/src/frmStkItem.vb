' Edits one stock item at a time: Load fills the lookup lists, places up/down navigation buttons
' beside the fields, shows the supplier, attachment and reorder tabs only when their startup
' switches are on, and ends by showing the saved item named by ID or a blank new one. The field
' stockItem is the entity all parts share. ShowStockItem and CreateNew set it. The
' bill-of-materials, standard-rate, default-ledger, batch, serial-number and extra-unit dialogs
' read it or write into it. Save copies the screen into it before saving it and its MRP. The
' under-view list is the item picker: choosing an entry loads that item for altering, and
' FillcmbUnderviewCombo raises mLoadingData while it rebinds so that rebinding opens nothing.
' Save, CreateNew and DeleteEntry implement IDataEntry, and the two UDF overrides work on the
' tblStockItem table.
Imports VB = Microsoft.VisualBasic.Compatibility.VB6
Imports BELMEVEL.UI.Controls
Imports DevExpress.XtraEditors
Imports BELMEVEL.API
Imports BELMEVEL.Common
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Partial Public Class frmStkItem
    Inherits MasterBaseNew
    Implements IDataEntry, IMultiUserSecurity, IWindowID

    Dim CreateOrAlterMode As Boolean

    ''' <summary>
    ''' The item being edited. ShowStockItem replaces it with the entity loaded by key, CreateNew
    ''' replaces it with a fresh one, and Load ends by calling one of the two. Save, DeleteEntry,
    ''' the tick-box dialogs, the opening-quantity Tab handler and UDFEntry all work on whatever it
    ''' holds at that moment, so picking another item in the picker redirects every one of them to
    ''' the new entity.
    ''' </summary>
    Dim stockItem As API.IStockItem

#Region "Form Level variable declaration"
    Dim AllocationRate As Decimal
    Dim UnitsVar As frmStkItem.DistinctUnits
    Dim IsClick As Boolean
#End Region

#Region " frmStkItem_Load "
    ''' <summary>
    ''' Fill order matters here: the unit, category and group lists must be bound before
    ''' ShowStockItem runs at the end, since it selects entries by ID and an unbound list has none.
    ''' Every step inside the Try shares one empty Catch. An exception in any step silently skips
    ''' the remaining steps of the block, while the name-strip lines and the final show-or-create
    ''' after End Try still run.
    ''' </summary>
    Private Sub frmStkItem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
			FillWarrantyCombo()
            FillBrandCombo()
            FillManufacturerCombo()
            FillSupplierCombo()

            ''To update icons on toolbar keys
            UtilityMember.UpdateToolbarText(Me.MasterToolbar)

			' The picker is filled here and again after the costing methods. Each fill rebinds it
			' under the mLoadingData guard and leaves it with nothing chosen.
			FillcmbUnderviewCombo()

			' Loads the three expiry-format choices; the same list is made read-only at the end of
			' this block.
			FillExpiryDateFormat()

            ' The base and alternate unit lists, and then the second and third unit lists, are
            ' each bound to the unit table through FillList. The symbol is shown, the ID is kept,
            ' and each list is left with nothing chosen.
            FillUnitCombo()
            FillAltUnitCombo()

            FillUnitCombo(Me.cmbUnit2)
			FillUnitCombo(Me.cmbUnit3)

            'Setting the data sources for the Package Unit ( & Which expands to ) combo
            FillPackageUnit(Me.cboUnitForWidth)
            FillPackageUnit(Me.cboUnitForLength)
            FillPackageUnit(Me.cboUnitForHeight)

            ' The category and group lists come from SQL ordered by name. ShowStockItem selects
            ' their ID values, and Save reads those values back as CategoryID and ParentGroupID.
            FillStockCategoryCombo()
			FillStockGroupCombo()

			FillCostingMethod()
            FillcmbUnderviewCombo()
            'Set the base units settings from the control panel
            'Earlier it was from last company created /saved which wrong now
            SetBaseUnitsInConversionTextBoxNew()

            ' The bill of materials option is offered when the company allows component lists (bills of materials).
            chkBoM.Enabled = BELMEVELInstance IsNot Nothing AndAlso BELMEVELInstance.Features IsNot Nothing AndAlso BELMEVELInstance.Features.AllowComponentListDetailsBillOfMaterials
            ' Typing in the third unit list stops at three characters.
            cmbUnit3.MaxLength = 3

            ' Each optional tab is removed and added back only when its startup switch is on. Add
            ' appends to the end of the tab strip, so the enabled supplier, attachment and
            ' reorder-level tabs end up last, in that order, after the fixed tabs.
            Me.TabControl1.TabPages.Remove(Me.pageSupplier)
            If AppStartUp.bEnableSupplierDetails Then
                Me.TabControl1.TabPages.Add(Me.pageSupplier)
            End If

            FillBarcodeCombo()
			FillTypeOfItem()
			' The alternate-unit details panel starts hidden and the base conversion box starts
			' disabled for every item, new or saved.
			Me.pnlAltUnitDetails.Visible = False
            txtBase.Enabled = False

            Me.TabControl1.TabPages.Remove(Me.pageAttachment)
            If AppStartUp.bEnableBulkUploader Then
                Me.TabControl1.TabPages.Add(Me.pageAttachment)
            End If

            Me.TabControl1.TabPages.Remove(Me.pageReorderLevel)
            If AppStartUp.bEnableMaterialReorderLevel Then
                Me.TabControl1.TabPages.Add(Me.pageReorderLevel)
            End If

            ' At this point cmbUnder has no selection, because FillList cleared it, so this takes
            ' the branch that disables the trader excise tick box.
            setStateOfExciseDetails()

            ' Sorted makes the printing-unit editor keep its entries in alphabetical order,
            ' whatever order the fill below adds them in.
            cboUnitForPrinting.Properties.Sorted = True

			FillUnitForPrintingCombo()

			' Runs once, after the lists are filled. It only creates buttons and places them in
			' layout cells, so it depends on the tables and not on any data.
			AddNavigationControls()

			setStateOfExciseMfgDetails()

			' A new screen starts with expiry dates unticked and the expiry panel disabled;
			' ShowStockItem may tick the box again for a saved item.
			Me.chkExpiryDate.Checked = False
			Me.pnlExpiry.Enabled = False

			setVisibleControls() 'Handle visible of all ctrls

			'This is opposite of what it should be, but no time to resolve
			Me.cmbExpiryDateFormat.Properties.ReadOnly = True


        Catch ex As Exception
        End Try

        ' The saved items are picked for altering in the under-view list (the base screen's name strip).
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True
        ' A screen opened on a saved item (MasterFactory.Show with its ID) shows that item to alter.
        If ID IsNot Nothing AndAlso Val(ID) <> 0 Then ShowStockItem(CInt(ID)) Else CreateNew()
    End Sub
#End Region

    ''' <summary>Puts the saved item id on the screen; a save then alters it.</summary>
    Private Sub ShowStockItem(ByVal id As Integer)
        ' Loads the record by primary key and keeps the entity in stockItem. Each text field
        ' appends an empty string, which turns a Nothing value into empty text instead of an
        ' error. The unit, group and category lists are chosen through ShowInList, which leaves a
        ' list empty when the stored ID is not among its entries.
        stockItem = CType(New StockItemView().GetByPrimaryKey(id), API.IStockItem)
        txtName.Text = stockItem.Name & ""
        txtPartNo.Text = stockItem.PartNumber & ""
        txtDesc.Text = stockItem.Description & ""
        txtRemarks.Text = stockItem.Remarks & ""
        ' The opening quantity, rate and value are shown as stored. The value box is not
        ' recomputed here, so it shows the saved value until the quantity or rate box is
        ' validated.
        txtQuantity.Text = CStr(stockItem.OpeningBalance)
        txtOpRate.Text = CStr(stockItem.OpeningRate)
        txtRateValue.Text = CStr(stockItem.OpeningValue)
        chkMaintainBatch.Checked = stockItem.MaintainBatches
        chkExpiryDate.Checked = stockItem.ExpiryDates
        chkTrackMfgDate.Checked = stockItem.TrackDateOfMfg
        chkBoM.Checked = stockItem.IsSetComponents
        chkSetStdRate.Checked = stockItem.IsStandardRates
        chkSpecifyDefaultLedgers.Checked = stockItem.IsDefaultLedgers
        chkTrackSerialNumbers.Checked = stockItem.TrackSerialNumbers
        ShowInList(cmbUnits, stockItem.BaseUnits)
        ShowInList(cmbAltUnit, stockItem.AdditionalUnits)
        ShowInList(cmbUnder, stockItem.ParentGroupID)
        ShowInList(cmbCategory, stockItem.CategoryID)
        ' The MRP lives in its own table. Its list is loaded in full and searched by primary key
        ' with Rows.Find, which needs the table to carry a primary key. No row gives an empty box.
        ' Otherwise the value is written with up to four decimals and no trailing zeros, so 12.50
        ' shows as 12.5, 10 as 10 and 3.14159 as 3.1416.
        Dim mrp As DataRow = New BizLogic.MRPItem().List().Tables(0).Rows.Find(id)
        txtMRP.Text = If(mrp Is Nothing, "", CDec(mrp("MRP")).ToString("0.####"))
    End Sub

    ''' <summary>Chooses the entry with this ID in cbo (none for an ID it does not list).</summary>
    Private Shared Sub ShowInList(ByVal cbo As ComboBox, ByVal id As Integer)
        ' The check after the assignment covers every way the list can end up on another entry: if
        ' the selection is Nothing or holds a different ID, the index is set to -1. Example: a
        ' list with IDs 3 and 5 that is asked for 7 can never match, so it ends with nothing
        ' chosen; asked for 5, it keeps 5. OrElse keeps CInt from ever seeing Nothing.
        cbo.SelectedValue = id
        If cbo.SelectedValue Is Nothing OrElse CInt(cbo.SelectedValue) <> id Then cbo.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Gives each listed field a new up/down button through its PrefixUpDown property and puts that
    ''' button into the named table at (column, row). Each call creates and adds a fresh set of
    ''' buttons; Load calls it once.
    ''' </summary>
    Private Sub AddNavigationControls()
        With Me.tblGeneralLeft
            Me.txtName.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtName.PrefixUpDown, 2, 1)


            Me.txtPartNo.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtPartNo.PrefixUpDown, 2, 2)

            Me.txtModel.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtModel.PrefixUpDown, 2, 3)

            Me.cboSupplier.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboSupplier.PrefixUpDown, 2, 4)

            Me.txtSupplierItemName.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtSupplierItemName.PrefixUpDown, 2, 5)

            Me.cboBrand.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboBrand.PrefixUpDown, 2, 7)

            Me.cboManufacturer.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboManufacturer.PrefixUpDown, 2, 8)


            ' The panel holding the left general table spans four columns of the main general
            ' table.
            Me.tblGeneralMain.SetColumnSpan(.Parent, 4)
            .ResumeLayout()
        End With

        ' In the opening balance table both buttons sit in row 0, the quantity button at column 1
        ' and the rate button at column 3.
        With Me.tblOpeningBalance
            Me.txtOpRate.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtOpRate.PrefixUpDown, 3, 0)


            Me.txtQuantity.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtQuantity.PrefixUpDown, 1, 0)


            .ResumeLayout()
        End With

        With Me.tblAdvancedLeft
            Me.cmbCategory.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cmbCategory.PrefixUpDown, 2, 3)


            Me.cmbUnder.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cmbUnder.PrefixUpDown, 2, 4)
            ' The bill-of-materials and standard-rate tick boxes get buttons here without being
            ' added to a table cell.
            Me.chkBoM.PrefixUpDown = New XpUpDown()
            Me.chkSetStdRate.PrefixUpDown = New XpUpDown()


            Me.txtBase.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtBase.PrefixUpDown, 2, 7)

            Me.txtWhere.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtWhere.PrefixUpDown, 2, 8)


            Me.cmbCostMethod.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cmbCostMethod.PrefixUpDown, 2, 12)

            .ResumeLayout()
        End With

        With Me.tblAdvancedRight
            .ResumeLayout()
        End With

        ' The reorder-level table spreads the reorder and minimum-order fields over columns 2 and
        ' 4. Rows 3 to 7 hold the priority, consumption, rounding and period fields.
        With Me.tblReorderLevelMain
            Me.txtReorderRoundingLimit.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtReorderRoundingLimit.PrefixUpDown, 4, 5)
            Me.txtReorderQty.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtReorderQty.PrefixUpDown, 4, 6)
            Me.cboConsumptionPeriod.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboConsumptionPeriod.PrefixUpDown, 2, 7)
            Me.txtConsumptionOfLast.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtConsumptionOfLast.PrefixUpDown, 2, 4)
            Me.cboReorderPriority.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboReorderPriority.PrefixUpDown, 2, 3)
            Me.cboReorderRoundingMethod.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboReorderRoundingMethod.PrefixUpDown, 4, 4)

            Me.cboMOConsumptionPeriod.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboMOConsumptionPeriod.PrefixUpDown, 4, 7)
            Me.txtMOConsumptionOfLast.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtMOConsumptionOfLast.PrefixUpDown, 4, 4)
            Me.cboMinOrderPriority.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboMinOrderPriority.PrefixUpDown, 4, 3)
            Me.txtMinimumQty.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtMinimumQty.PrefixUpDown, 2, 5)
            Me.cboMinOrderRoundingMethod.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboMinOrderRoundingMethod.PrefixUpDown, 2, 4)
            .ResumeLayout()
        End With

        With Me.tblExMfgLeft
            Me.txtExMfgItemName.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtExMfgItemName.PrefixUpDown, 2, 1)

            Me.cboTypeOfItem.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.cboTypeOfItem.PrefixUpDown, 2, 2)

            Me.txtExMfgAbetment.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtExMfgAbetment.PrefixUpDown, 2, 3)

            Me.txtExMfgIdentificationMark.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtExMfgIdentificationMark.PrefixUpDown, 2, 4)

            Me.txtExMfgAvgContentPerPkg.PrefixUpDown = New XpUpDown()
            .Controls.Add(Me.txtExMfgAvgContentPerPkg.PrefixUpDown, 2, 5)

        End With
	End Sub

    
    ''' <summary>
    ''' After any of these unit lists loses focus, Select(0, 0) collapses its text selection to the
    ''' start, so no highlighted text is left behind. The sender is cast to XpComboBox. The third
    ''' unit list uses Leave where the others use LostFocus.
    ''' </summary>
    Private Sub Unselect(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnits.LostFocus, cmbAltUnit.LostFocus, cmbUnit3.Leave, cmbUnit2.LostFocus
        CType(sender, Landevel.UI.XpComboBox).Select(0, 0)
    End Sub

#Region " cmAltUnits_Leave "
    Private Sub cmbAltUnit_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region ""
    ''' <summary>
    ''' Fills the alternate unit list only while it is empty, so changing the base unit never
    ''' rebinds a list that already holds items and never loses its choice.
    ''' </summary>
    Private Sub cmbUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If Me.cmbAltUnit.Items.Count = 0 Then
            Me.FillAltUnitCombo()
        End If
    End Sub
#End Region

#Region " cmbUnderView_SelectedIndexChanged "

    ''' <summary>
    ''' Picker selection handler. The guard returns while FillcmbUnderviewCombo rebinds
    ''' (mLoadingData), when nothing is chosen, when the value is not numeric, and for IDs of 0 or
    ''' less; only otherwise is the item loaded. Example: picking an entry with ID 12 shows item 12
    ''' and sets ModeCA to Alter and IsAddMode to False. setStateOfMaintainBatchwise runs first on
    ''' every change, whether or not the guard returns.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        setStateOfMaintainBatchwise()
        ' An item picked in the list is opened for altering.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) OrElse CInt(cmbUnderView.SelectedValue) <= 0 Then Return
        ShowStockItem(CInt(cmbUnderView.SelectedValue))
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

#End Region

    Private Sub setStateOfMaintainBatchwise()
    End Sub

    Private Sub SetStateOfUsedItem()
     End Sub

    Private Sub setVisibleControls()
    End Sub
    ''' <summary>
    ''' Enables the trader excise tick box only for groups whose row holds 1, 2 or 3 in its fourth
    ''' column (ItemArray index 3). Example: a group row holding 2 there enables it, while 5, DBNull
    ''' or no chosen group disables it. The selected item must be a DataRowView, so the list has to
    ''' be data-bound. Both branches then run the tick box's Leave handler with Nothing arguments,
    ''' so its follow-up rule runs for the new state.
    ''' </summary>
    Private Sub setStateOfExciseDetails()
        If (cmbUnder.SelectedIndex <> -1 AndAlso DirectCast(Me.cmbUnder.SelectedItem, System.Data.DataRowView).Row.ItemArray(3) Is DBNull.Value = False) Then
            Dim fldgrp_id As Integer = CInt(DirectCast(Me.cmbUnder.SelectedItem, System.Data.DataRowView).Row.ItemArray(3))
            Me.chkTraderExciseDetails.Enabled = (fldgrp_id = 1 OrElse fldgrp_id = 2 OrElse fldgrp_id = 3)
            chkTraderExciseDetails_Leave(Me.chkTraderExciseDetails, Nothing)
        Else
            Me.chkTraderExciseDetails.Enabled = False
            chkTraderExciseDetails_Leave(Me.chkTraderExciseDetails, Nothing)
        End If
    End Sub
#Region "cmbUnits_Leave "
    Private Sub cmbUnits_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region


#Region "cmbAltUnit_Validating"
    Private Sub cmbAltUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
#End Region

#Region " cmbUnder_KeyDown "

    ''' <summary>
    ''' KeyDown fires before the key changes the text, so the text passed is the list's text as it
    ''' was before this key press. The category, base-unit and alternate-unit handlers below follow
    ''' the same pattern.
    ''' </summary>
    Private Sub cmbUnder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnder.KeyDown
        UtilityMember.ComboBoxSelectionChanged(Me.cmbUnder.Text, 0, Me.cmbUnder)
    End Sub

#End Region

#Region " cmbCategory_KeyDown "

    Private Sub cmbCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCategory.KeyDown
        UtilityMember.ComboBoxSelectionChanged(Me.cmbCategory.Text, 0, Me.cmbCategory)
    End Sub

#End Region

#Region " cmbUnits_KeyDown "

    Private Sub cmbUnits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnits.KeyDown
        UtilityMember.ComboBoxSelectionChanged(Me.cmbUnits.Text, 0, Me.cmbUnits)

    End Sub

#End Region

#Region " cmbAltUnit_KeyDown "

    Private Sub cmbAltUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAltUnit.KeyDown
        UtilityMember.ComboBoxSelectionChanged(Me.cmbAltUnit.Text, 0, Me.cmbAltUnit)

    End Sub

#End Region


#Region "cmbUnits_EnabledChanged"
    Private Sub cmbUnits_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " chkBoM_Leave "
    ''' <summary>
    ''' Leaving the box runs its Validating handler with Nothing as the event arguments, so that
    ''' handler must not read or set e. The standard-rate, default-ledger and rate-of-duty Leave
    ''' handlers below do the same.
    ''' </summary>
    Private Sub chkBoM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBoM.Leave
        chkBoM_Validating(sender, Nothing)
    End Sub
#End Region

#Region " chkBoM_Click "
    ''' <summary>
    ''' Checked is read as it stands when Click is handled, and when it is False nothing opens. The
    ''' dialog is filled from stockItem, shown modally, and GetBoM writes its content back into
    ''' stockItem whatever closed the dialog. Unticking later leaves the stored components in
    ''' stockItem; Save only records the flag.
    ''' </summary>
    Private Sub chkBoM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBoM.Click
        If Not chkBoM.Checked Then Return
        ' A new dialog is made for each click, so it always starts from stockItem's current
        ' content rather than from an earlier dialog's state.
        Dim f As New frmBOM
        f.FillBoM(stockItem)
        f.ShowDialog(Me)
        f.GetBoM(stockItem)
    End Sub
#End Region

#Region " chkBoM_ProcessTabKey "

    Private Sub chkBoM_ProcessTabKey(ByVal forward As Boolean) Handles chkBoM.ProcessTabKey
    End Sub

#End Region


#Region " chkSetStdRate_Leave "
    Private Sub chkSetStdRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetStdRate.Leave
        chkSetStdRate_Validating(sender, Nothing)
    End Sub
#End Region

#Region " chkSetStdRate_Click "
    ''' <summary>
    ''' Same pattern as the bill-of-materials box: when the box is ticked, frmStandardRate is filled
    ''' from stockItem, shown modally, and its rates are written back with GetStdRates whatever
    ''' closed it.
    ''' </summary>
    Private Sub chkSetStdRate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetStdRate.Click
        If Not chkSetStdRate.Checked Then Return
        Dim f As New frmStandardRate
        f.FillStdRates(stockItem)
        f.ShowDialog(Me)
        f.GetStdRates(stockItem)
    End Sub
#End Region

#Region " chkSetStdRate_ProcessTabKey "

    Private Sub chkSetStdRate_ProcessTabKey(ByVal forward As Boolean) Handles chkSetStdRate.ProcessTabKey
    End Sub

#End Region

#Region "chkSpecifyDefaultLedgers_Leave"

    Private Sub chkSpecifyDefaultLedgers_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecifyDefaultLedgers.Leave
        chkSpecifyDefaultLedgers_Validating(sender, Nothing)
    End Sub

#End Region

#Region "chkSpecifyDefaultLedgers_Click"

    ''' <summary>
    ''' Same pattern again for default ledgers: fill from stockItem, show modally, then
    ''' GetDefaultLedger writes back into stockItem on any close.
    ''' </summary>
    Private Sub chkSpecifyDefaultLedgers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecifyDefaultLedgers.Click
        If Not chkSpecifyDefaultLedgers.Checked Then Return
        Dim f As New frmDefaultLedgers
        f.FillDefaultLedger(stockItem)
        f.ShowDialog(Me)
        f.GetDefaultLedger(stockItem)
    End Sub

#End Region

#Region "chkSpecifyDefaultLedgers_ProcessTabKey"

    Private Sub chkSpecifyDefaultLedgers_ProcessTabKey(ByVal forward As Boolean) Handles chkSpecifyDefaultLedgers.ProcessTabKey
    End Sub

#End Region

#Region "chkMaintainBatch_CheckedChanged"
    Private Sub chkMaintainBatch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaintainBatch.CheckedChanged
    End Sub
#End Region

#Region "chkExpiryDate_CheckedChanged"
    Private Sub chkExpiryDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpiryDate.CheckedChanged
    End Sub
#End Region

#Region "txtName_GotFocus"
    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
    End Sub
#End Region

#Region " txtName_Leave "

    Private Sub txtName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Leave

    End Sub

#End Region

#Region "txtName_Validating"
    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtName.Validating

    End Sub
#End Region

#Region "txtPartNo_Validating"
    Private Sub txtPartNo_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPartNo.Validating

    End Sub

#End Region

#Region "txtWhere_Validating"
    Private Sub txtWhere_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtWhere.Validating


    End Sub

#End Region

#Region " txtBase_Validating"
    Private Sub txtBase_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtBase.Validating
    End Sub
#End Region

#Region " txtQuantity_Validating "
    ''' <summary>
    ''' Recomputes the opening value as quantity times rate. Val reads the leading number of the
    ''' text, stops at the first character it cannot use, reads the period as the decimal separator
    ''' and gives 0 for empty text. So 10 and 2.5 give 25, and an empty rate gives 0.
    ''' </summary>
    Private Sub txtQuantity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQuantity.Validating
        txtRateValue.Text = CStr(CDec(Val(txtQuantity.Text)) * CDec(Val(txtOpRate.Text)))
	End Sub
#End Region

#Region "txtOpRate_Validating "
    ''' <summary>
    ''' Same product as the quantity handler, so a change to either the quantity or the rate
    ''' refreshes the value box.
    ''' </summary>
    Private Sub txtOpRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOpRate.Validating
        txtRateValue.Text = CStr(CDec(Val(txtQuantity.Text)) * CDec(Val(txtOpRate.Text)))
	End Sub
#End Region

#Region " txtWhere_Leave "
    Private Sub txtWhere_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWhere.Leave
    End Sub

#End Region

#Region " txtPartNo_Leave "
    Private Sub txtPartNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartNo.Leave
		End Sub
#End Region

#Region "txtQuantity_ProcessTabKey "

    ''' <summary>
    ''' Runs on Tab out of the quantity box. Back-Tab and a zero or empty quantity do nothing.
    ''' Otherwise the dialogs open in a fixed order: batch allocation when batches are kept, then
    ''' serial numbers when they are tracked, then extra-unit balances when a second unit is set.
    ''' Example: quantity 5 with batches and serials ticked opens the allocation dialog for 5 at the
    ''' typed rate, then the serial dialog for 5 numbers.
    ''' </summary>
    Private Sub txtQuantity_ProcessTabKey(ByVal forward As Boolean) Handles txtQuantity.ProcessTabKey
        If Not forward OrElse Val(txtQuantity.Text) = 0 Then Return
        If chkMaintainBatch.Checked Then
            Dim f As New frmItemAllocation
            ' The allocation dialog gets the item, quantity, rate and the batch, expiry and
            ' manufacturing-date flags before BeforeLoad runs, and BeforeLoad runs before the
            ' dialog is shown.
            f.StockItem = stockItem
            f.Quantity = CDec(Val(txtQuantity.Text))
            f.Rate = CDec(Val(txtOpRate.Text))
            f.HasBatch = True
            f.ExpiryDate = chkExpiryDate.Checked
            f.MfgDate = chkTrackMfgDate.Checked
            f.BeforeLoad()
            f.ShowDialog(Me)
        End If
        ' The serial dialog's result is not used here; a dialog closed without OK stores no
        ' numbers.
        If chkTrackSerialNumbers.Checked Then ShowSerialNoDetails()
        ' Extra-unit opening balances are asked for only when the second unit list holds text.
        If cmbUnit2.Text <> "" Then showExtraUnitsOpeningBalance()
    End Sub

#End Region

#Region "txtRateOfDuty_Leave"

    Private Sub txtRateOfDuty_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRateOfDuty.Leave
        txtRateOfDuty_Validating(sender, Nothing)
    End Sub

#End Region

#Region "txtRateOfDuty_ProcessTabKey"

    Private Sub txtRateOfDuty_ProcessTabKey(ByVal forward As Boolean) Handles txtRateOfDuty.ProcessTabKey
    End Sub

#End Region

#Region "txtRateValue_ProcessTabKey"
    Private Sub txtRateValue_ProcessTabKey(ByVal forward As Boolean) Handles txtRateValue.ProcessTabKey
	End Sub

#End Region

#Region " txtMRP_ProcessTabKey "

    Private Sub txtMRP_ProcessTabKey(ByVal forward As Boolean) Handles txtMRP.ProcessTabKey
	End Sub
#End Region

#Region " txtBase_Leave "

    Private Sub txtBase_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBase.Leave

    End Sub

#End Region

#Region "grdAlias_ValidateCell"
    Private Sub grdAlias_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Return
    End Sub
#End Region
#Region "grdAlias_ValidateCellOnLostFocus"
    Private Sub grdAlias_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
	End Sub
#End Region


#Region "grdAliasPart_ValidateCell"
    Private Sub grdAliasPart_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Return
    End Sub
#End Region

#Region "grdAliasPart_ValidateCellOnLostFocus"
    Private Sub grdAliasPart_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
     End Sub
#End Region

#Region " ShowAttributeDetailsForm "
    Private Sub ShowAttributeDetailsForm()
    End Sub
#End Region

#Region " ShowBatchAllocationAttributeDetailsForm "
    Private Sub ShowBatchAllocationAttributeDetailsForm(ByVal openingQuantity As Decimal)
    End Sub
#End Region

#Region " SetBaseUnitsInConversionTextBox "

#Region " SetBaseUnitsInConversionTextBoxNew "
    Private Sub SetBaseUnitsInConversionTextBoxNew()
    End Sub
#End Region

    Private Sub SetBaseUnitsInConversionTextBox()
    End Sub
#End Region

#Region " FillStockGroupCombo "

    ''' <summary>The stock groups (the primary one and those under it), to put the item under.</summary>
    Private Sub FillStockGroupCombo()
        ' The group list shows names from A to Z and keeps StockGroupID as its value. Save stores
        ' the chosen value as ParentGroupID, or 0 when nothing is chosen.
        FillList(cmbUnder, ConWin.GetDataTable("SELECT StockGroupID, Name FROM StockGroup ORDER BY Name"), "Name", "StockGroupID")
	End Sub

    ''' <summary>Lists the rows of dt in cbo (display shown, value kept), nothing chosen.</summary>
    Private Shared Sub FillList(ByVal cbo As ComboBox, ByVal dt As DataTable, ByVal display As String, ByVal value As String)
        cbo.DisplayMember = display
        cbo.ValueMember = value
        cbo.DataSource = dt
        cbo.SelectedIndex = -1
    End Sub

#End Region

#Region " FillStockCategoryCombo "
    Private Sub FillStockCategoryCombo()
        ' The category list shows names from A to Z and keeps ID as its value, which Save stores
        ' as CategoryID.
        FillList(cmbCategory, ConWin.GetDataTable("SELECT ID, Name FROM tblStockCategory ORDER BY Name"), "Name", "ID")
     End Sub
#End Region

#Region " FillUnitDatatable "
    ''' <summary>The units of measure (ID, Sym), by symbol.</summary>
    Private Function FillUnitDatatable() As DataTable
        Return New UnitOfMeasureView().getUnitOfMeasureList()

    End Function

#End Region

#Region " FillUnitCombo "

  Private Sub FillUnitCombo(ByVal cbo As UI.Controls.AutoCompleteCombo)
        ' Every unit list shows the symbol (Sym) and keeps the unit ID. Save reads the base and
        ' alternate lists' IDs into BaseUnits and AdditionalUnits.
        FillList(cbo, FillUnitDatatable(), "Sym", "ID")
	    End Sub
#End Region

#Region " FillUnitCombo "
    Private Sub FillUnitCombo()
        FillUnitCombo(cmbUnits)
     End Sub
#End Region

#Region " FillAltUnitCombo "
    Private Sub FillAltUnitCombo()
        FillUnitCombo(cmbAltUnit)
    End Sub
#End Region

#Region " FillWarrantyCombo "

    Private Sub FillWarrantyCombo()
    End Sub

#End Region

#Region "FillSupplierCombo"

    Private Sub FillSupplierCombo()
	End Sub

#End Region

#Region " FillBrandCombo "

    Private Sub FillBrandCombo()


	End Sub

#End Region

#Region " FillBarcodeCombo "

    ''' <summary>Lists the barcode symbologies an item can print with.</summary>
    Private Sub FillBarcodeCombo()
        ' The list is bound to the array of enum values, so each entry is an eBarcodeSymbology
        ' member shown by its name, and SelectedItem is the enum value itself.
        cboBarcodeType.DataSource = [Enum].GetValues(GetType(eBarcodeSymbology))
    End Sub

#End Region

#Region " FillManufacturerCombo "

    Private Sub FillManufacturerCombo()
	End Sub


#End Region

#Region " FillUnitForPrintingCombo "

    Private Sub FillUnitForPrintingCombo()
    End Sub

#End Region

#Region " FillTypeOfItem "

    Private Sub FillTypeOfItem()
    End Sub

#End Region

#Region "FillConsumptionPeriod "
    Private Sub FillConsumptionPeriod(ByVal cbo As System.Windows.Forms.ComboBox)
    End Sub
#End Region

#Region " FillPriority "
    Private Sub FillPriority(ByVal cbo As System.Windows.Forms.ComboBox)

    End Sub
#End Region

#Region " FillRoundingMethod "
    Private Sub FillRoundingMethod(ByVal cbo As System.Windows.Forms.ComboBox)
	End Sub
#End Region

#Region " FillPackageUnit "
    Private Sub FillPackageUnit(ByVal cbo As Landevel.UI.XpComboBox)
	End Sub
#End Region

#Region " FillcmbUnderviewCombo "
    ''' <summary>The saved items, to pick one for altering.</summary>
    Private Sub FillcmbUnderviewCombo()
        ' mLoadingData stays True through both the rebind and the clearing of the selection.
        ' cmbUnderView_SelectedIndexChanged therefore returns early for every change these cause,
        ' and no item is loaded. Save and DeleteEntry call this so that added, renamed or removed
        ' items show up.
        mLoadingData = True
        FillUnderViewCombo("SELECT ID, Name FROM tblStockItem ORDER BY Name", "Name", "ID")
        cmbUnderView.SelectedIndex = -1
        mLoadingData = False
    End Sub
#End Region

#Region " FillCostingMethod "
    Private Sub FillCostingMethod()

	End Sub
#End Region

#Region "SetCurrentGridValue"
    Private Sub SetCurrentGridValue()

    End Sub
#End Region

#Region "IsDulicatePartNoInComboList"
    Private Function IsDulicatePartNoInComboList(ByVal sMatchText As String, ByVal sTable As String, ByVal IsAddMode As Boolean, ByVal ParentID As Integer) As Boolean
        Return Nothing
    End Function
#End Region
#Region "IsDulicatePartNoInComboListNew"
    Private Function IsDulicatePartNoInComboListNew(ByVal sMatchText As String, ByVal sTable As String, ByVal IsAddMode As Boolean, ByVal ParentID As Integer) As Boolean
    End Function
#End Region

#Region " cmbUnits_Validating "

    Private Sub cmbUnits_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbUnits.Validating
	End Sub

#End Region

#Region " PersistValues "
    Private Sub PersistValues()

    End Sub
#End Region

#Region " PersistValuesNew "
    Private Sub PersistValuesNew()
    End Sub
#End Region

#Region " FillExpiryDateFormat "
    Private Sub FillExpiryDateFormat()
        ' Clearing first lets this run again without duplicate entries. The formats are added in
        ' the order MMMYY, MMYY, NONE, which is also their index order in the list.
        Me.cmbExpiryDateFormat.Items.Clear()
        Me.cmbExpiryDateFormat.Items.Add(ExpiryFormat.MMMYY)
        Me.cmbExpiryDateFormat.Items.Add(ExpiryFormat.MMYY)
        Me.cmbExpiryDateFormat.Items.Add(ExpiryFormat.NONE)

    End Sub
#End Region

#Region " ConvertUnitsToBaseUnits "
    Private Function ConvertUnitsToBaseUnits(ByVal unitID As Integer) As Decimal


    End Function
#End Region

#Region " GetUnitsDataTable "
    Private Function GetUnitsDataTable() As DataTable

    End Function
#End Region

#Region "GetUnitsData"
    Private Function GetUnitsData() As DataTable


    End Function
#End Region

#Region "GetUnitsDataTableNew"
    <Obsolete()> _
    Private Function GetUnitsDataTableNew() As DataTable

    End Function
#End Region

#Region "ShowOpeningRateTextBox"
    Private Function ShowOpeningRateTextBox() As Boolean
    End Function
#End Region

#Region " AfterMasterSave2 "
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub



#End Region

#Region " InternalSave "

    Private Function InternalSave() As Boolean

    End Function

#End Region

#Region " InternalSaveAs "

    Private Function InternalSaveAs(ByVal newName As String) As Boolean


    End Function

#End Region


#Region " Save "

    ''' <summary>
    ''' Copies the screen into stockItem and saves it. A name that is empty or only spaces stops the
    ''' save: the error balloon shows, the name box gets focus, False is returned and nothing is
    ''' written. Example: quantity 4 and rate 12.5 give an opening value of 50 through the
    ''' recomputation below, whatever the value box showed before.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        If Len(Trim(txtName.Text)) = 0 Then
            ShowRequiredFieldErrorBalloon(txtName)
            txtName.Focus()
            Return False
        End If
        ClearError(txtName)
        stockItem.Name = txtName.Text
        stockItem.PartNumber = txtPartNo.Text
        stockItem.Description = txtDesc.Text
        stockItem.Remarks = txtRemarks.Text
        ' Recomputes the value box from quantity and rate before it is read, so OpeningValue comes
        ' from the fresh product even when the user never left the quantity or rate box.
        txtQuantity_Validating(txtQuantity, Nothing)
        stockItem.OpeningBalance = CDec(Val(txtQuantity.Text))
        stockItem.OpeningRate = CDec(Val(txtOpRate.Text))
        stockItem.OpeningValue = CDec(Val(txtRateValue.Text))
        stockItem.MaintainBatches = chkMaintainBatch.Checked
        stockItem.ExpiryDates = chkExpiryDate.Checked
        stockItem.TrackDateOfMfg = chkTrackMfgDate.Checked
        stockItem.IsSetComponents = chkBoM.Checked
        stockItem.IsStandardRates = chkSetStdRate.Checked
        stockItem.IsDefaultLedgers = chkSpecifyDefaultLedgers.Checked
        stockItem.TrackSerialNumbers = chkTrackSerialNumbers.Checked
        ' A list with nothing chosen has a SelectedValue of Nothing, and If(..., 0) turns that
        ' into 0, so an unset unit, group or category is stored as 0.
        stockItem.BaseUnits = CInt(If(cmbUnits.SelectedValue, 0))
        stockItem.AdditionalUnits = CInt(If(cmbAltUnit.SelectedValue, 0))
        stockItem.ParentGroupID = CInt(If(cmbUnder.SelectedValue, 0))
        stockItem.CategoryID = CInt(If(cmbCategory.SelectedValue, 0))
        ' The item is saved before its PrimaryKey is read for the MRP record, LastSavedRecordID
        ' and ID.
        stockItem.Save()
        ' The item's MRP is its record in the MRP list.
        If IsNumeric(txtMRP.Text) Then Call New BizLogic.MRPItem().Save(stockItem.PrimaryKey, CDec(txtMRP.Text))
        ' The saved record's key goes into LastSavedRecordID and ID. The picker is then rebuilt so
        ' a new or renamed item appears in it, and the saved record is selected there.
        LastSavedRecordID = stockItem.PrimaryKey
        ID = stockItem.PrimaryKey
        FillcmbUnderviewCombo()
        cmbUnderView.SelectedValueSilent = stockItem.PrimaryKey
        Return True
    End Function

#End Region

#Region " SaveAs "

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function

#End Region

#Region " CreateNew "

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' A fresh entity replaces the old one, so the dialogs opened next start from an empty
        ' item, and ID 0 marks the screen as not showing a saved record.
        stockItem = New StockItemView().CreateStockItem()
        ID = 0
        ' Clears the eight text boxes, unticks the seven tick boxes and empties the four lists
        ' that ShowStockItem fills, so the screen matches the blank entity.
        For Each box As Control In New Control() {txtName, txtPartNo, txtDesc, txtRemarks, txtQuantity, txtOpRate, txtRateValue, txtMRP}
            box.Text = ""
        Next
        For Each tick As CheckBox In New CheckBox() {chkMaintainBatch, chkExpiryDate, chkTrackMfgDate, chkBoM, chkSetStdRate, chkSpecifyDefaultLedgers, chkTrackSerialNumbers}
            tick.Checked = False
        Next
        For Each list As ComboBox In New ComboBox() {cmbUnits, cmbAltUnit, cmbUnder, cmbCategory}
            ' A bound list clears only on the second -1 after a choice (the first leaves the first entry).
            list.SelectedIndex = -1
            list.SelectedIndex = -1
        Next
        ' No loading guard is needed here, because cmbUnderView_SelectedIndexChanged returns for a
        ' negative index.
        cmbUnderView.SelectedIndex = -1
    End Sub

#End Region

#Region " DeleteEntry "

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' A primary key of 0 means the entity was never saved, so there is nothing to delete.
        ' After a delete the picker is rebuilt so the item drops out of it; the screen and
        ' stockItem still hold the deleted item's values.
        If stockItem.PrimaryKey = 0 Then Return
        stockItem.Delete()
        FillcmbUnderviewCombo()
    End Sub

#End Region

#Region " CancelEntry "
    Private Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub
#End Region

#Region " PrintDirect "
    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub
#End Region

#Region " PrintPreview "
    Private Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub
#End Region

#Region " SynchronizeData "
    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub
#End Region


#Region " FeaturesChanged "

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

#End Region

#Region " CheckDecimalPlaces "

    Private Function CheckDecimalPlaces(ByVal str As String) As Boolean


    End Function
#End Region

#Region " CheckDecimalPlacesNew "
    Private Function CheckDecimalPlacesNew(ByVal str As String) As Boolean
    End Function
#End Region


#Region " GetDecimalPlaces "
    Private Function GetDecimalPlaces() As Integer

    End Function
#End Region


#Region " GetWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Returns the fixed window ID of the stock item master.
        Return BELMEVEL.WID.Masters.MultiMode.Inventory.StockItem

    End Function

#End Region

#Region " GetMultiUserSecurityID "

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID

    End Function

#End Region


#Region " chkUseExpBatch_Validating "

    Private Sub chkUseExpBatch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " chkSalesAsMfg_Validating "

    Private Sub chkSalesAsMfg_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkRejectionsAsScrap_Validating "

    Private Sub chkRejectionsAsScrap_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkPurchaseAsConsumed_Validating "

    Private Sub chkPurchaseAsConsumed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " chkNegativeBalance_Validating "

    Private Sub chkNegativeBalance_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "chkTrackMfgDate_CheckedChanged"
    Private Sub chkTrackMfgDate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTrackMfgDate.CheckedChanged

	End Sub
#End Region


#Region "chkTrackMfgDate_Validating"
    Private Sub chkTrackMfgDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub
#End Region

#Region " chkMRPinclusiveOfVAT_Validating "

    Private Sub chkMRPinclusiveOfVAT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkMaintainBatch_Validating "

    Private Sub chkMaintainBatch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " chkIgnorePhyDiff_Validating "

    Private Sub chkIgnorePhyDiff_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " cmbCategory_Validating "

    Private Sub cmbCategory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " cmbCostMethod_Validating "

    Private Sub cmbCostMethod_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " cmbUnder_Validating "

    Private Sub cmbUnder_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " txtDesc_Validating "

    Private Sub txtDesc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " txtMRP_Validating "

    Private Sub txtMRP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " txtRateOfDuty_Validating "

    Private Sub txtRateOfDuty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " txtRateValue_Validating "

    Private Sub txtRateValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRateValue.Validating

    End Sub

#End Region

#Region " txtRemarks_Validating "

    Private Sub txtRemarks_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " txtTariffClass_Validating "

    Private Sub txtTariffClass_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " txtVat_Validating "

    Private Sub txtVat_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " chkBoM_Validating "

    Private Sub chkBoM_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkSpecifyDefaultLedgers_Validating "

    Private Sub chkSpecifyDefaultLedgers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkSetStdRate_Validating "

    Private Sub chkSetStdRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkExpiryDate_Validating "

    Private Sub chkExpiryDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " grdAlias_MapValueToObject "
    Private Sub grdAlias_MapValueToObject(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String)

    End Sub
#End Region

#Region " grdAliasPart_MapValueToObject "
    Private Sub grdAliasPart_MapValueToObject(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String)

    End Sub
#End Region

#Region " grdAlias_CheckForDuplicates "
    Private Sub grdAlias_CheckForDuplicates(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal value As String)

    End Sub
#End Region

#Region " grdAliasPart_CheckForDuplicates "
    Private Sub grdAliasPart_CheckForDuplicates(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal value As String)

    End Sub
#End Region

#Region " SaveConversionDetails "
    Private Sub SaveConversionDetails(ByVal RecID As Integer)

    End Sub

#End Region

#Region " GetConversionFactor "
    Private Function GetConversionFactor(ByVal unit As String, ByVal BaseUnits As String, ByVal AltUnits As String, ByVal dWhere As Decimal, ByVal dBase As Decimal) As Decimal
    End Function
#End Region

#Region " "
    Private Sub chkTrackSerialNumbers_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTrackSerialNumbers.CheckedChanged

    End Sub
#End Region


#Region " chkTrackSerialNumbers_Validating "

    Private Sub chkTrackSerialNumbers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " chkIsInactive_CheckedChanged "

    Private Sub chkIsInactive_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIsInactive.CheckedChanged

    End Sub

#End Region


#Region " chkIsInactive_Validating "

    Private Sub chkIsInactive_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " cmbAltUnit_SelectedIndexChanged "

    Private Sub cmbAltUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAltUnit.SelectedIndexChanged

    End Sub

#End Region


#Region " ShowSerialNoDetails "
    ''' <summary>
    ''' Opens the serial-number dialog for the opening quantity. CInt rounds halves to the even
    ''' number, so a quantity of 2.5 asks for 2 numbers and 3.5 asks for 4, and Val makes an empty
    ''' box 0. Existing numbers come from OpeningBatch. Only OK copies the typed numbers back
    ''' through MapSerialNo and returns True; any other close returns False and stores nothing.
    ''' </summary>
    Private Function ShowSerialNoDetails() As Boolean
        Dim f As New frmSerialNo
        f.Qty = CInt(Val(txtQuantity.Text))
        f.ItemName = txtName.Text
        f.FillSerialNos(OpeningBatch())
        If f.ShowDialog(Me) <> DialogResult.OK Then Return False
        MapSerialNo(f)
        Return True
    End Function

    ''' <summary>
    ''' The opening batch the serial numbers belong to: the item's first opening batch, or (with none) the primary batch
    ''' holding the whole opening quantity in the main location.
    ''' </summary>
    Private Function OpeningBatch() As IStockItemBatchAllocation
        ' BatchAllocations must be a BaseView for this cast to succeed. Select() with no filter
        ' returns the table's current rows and the first one is taken, so with several batches the
        ' serial numbers go to whichever row comes first in the table.
        Dim view As BaseView = CType(stockItem.BatchAllocations, BaseView)
        Dim rows() As DataRow = view.DataTable.Select()
        If rows.Length > 0 Then Return CType(view.GetEntity(rows(0)), IStockItemBatchAllocation)
        ' With no batch rows, a new row is built for the primary batch at location 0. It carries
        ' the whole opening quantity, rate and value from the boxes: for example, quantity 5 at
        ' rate 20 with a value box of 100 gives a batch of 5 valued at 100.
        Dim ba As IStockItemBatchAllocation = stockItem.CreateBatchAllocationsRow()
        ba.Batch = Constants.PrimaryBatch
        ' The location column is set by name through BaseEntity's column indexer.
        CType(ba, BaseEntity)("GodownID") = 0
        ba.OpeningBalance = CDec(Val(txtQuantity.Text))
        ba.OpeningRate = CDec(Val(txtOpRate.Text))
        ba.OpeningValue = CDec(Val(txtRateValue.Text))
        Return ba
    End Function
#End Region

#Region " MapSerialNo "
    ''' <summary>The serial numbers typed go to the opening batch, saved with the item.</summary>
    Private Sub MapSerialNo(ByVal f As frmSerialNo)
        ' OpeningBatch is called again here, so when a batch row exists at this point the numbers
        ' go to the item's first batch row.
        f.GetSerialNos(OpeningBatch())
    End Sub
#End Region


#Region " showExtraUnitsOpeningBalance "
    ''' <summary>
    ''' Builds a new batch allocation row on each call and hands it, with the item, to the
    ''' extra-units dialog, whose labels show the second and third unit names. SetData runs before
    ''' the dialog is shown and GetData after it closes, both only when a row was created. The
    ''' dialog result is not checked, so GetData runs on any close, and the function returns True in
    ''' every case.
    ''' </summary>
    Private Function showExtraUnitsOpeningBalance() As Boolean
        Dim BA As IStockItemBatchAllocation = stockItem.CreateBatchAllocationsRow()
        Dim f As New frmOpeningBalanceOfExtraUnits(BA, stockItem)
        f.lblUnit2.Text = cmbUnit2.Text
        f.lblUnit3.Text = cmbUnit3.Text
        If BA IsNot Nothing Then f.SetData()
        f.ShowDialog(Me)
        If BA IsNot Nothing Then f.GetData(BA)
        Return True
    End Function
#End Region

#Region " setEnableStateOfExcise "
    <Obsolete()> _
    Private Sub setEnableStateOfExcise()

    End Sub
#End Region


    Private Sub cboWarranty_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboWarranty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboWarranty_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#Region " cboBarcodeType_EnabledChanged "
    Private Sub cboBarcodeType_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " cboBarcodeType_SelectedIndexChanged "

    Private Sub cboBarcodeType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region


#Region " cboBarcodeType_Validating "

    Private Sub cboBarcodeType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region


#Region " chkItemIsNotDiscountable_CheckedChanged "
    Private Sub chkItemIsNotDiscountable_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkItemIsNotDiscountable.CheckedChanged

    End Sub
#End Region

#Region " chkItemIsNotDiscountable_Validating "

    Private Sub chkItemIsNotDiscountable_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " ShowSubstituteForm"
    Private Sub ShowSubstituteForm()
    End Sub
#End Region


#Region " chkAllowCommission_CheckedChanged "
    Private Sub chkAllowCommission_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " chkAllowCommission_Validating "

    Private Sub chkAllowCommission_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#End Region


#Region " txtHSNCode_Validating "
    Private Sub txtHSNCode_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#End Region

#Region " txtGrossWeight_Validating "
    Private Sub txtGrossWeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGrossWeight.Validating

    End Sub
#End Region

#Region " txtNettWeight_Validating "
    Private Sub txtNettWeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNettWeight.Validating

    End Sub
#End Region

#Region "txtHeight_Validating"
    Private Sub txtHeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHeight.Validating


    End Sub
#End Region
#Region "txtWidth_Validating"
    Private Sub txtWidth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWidth.Validating

    End Sub
#End Region
#Region "txtLength_Validating"
    Private Sub txtLength_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLength.Validating
    End Sub
#End Region

#Region "cboUnitForHeight_Validating"
    Private Sub cboUnitForHeight_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboUnitForHeight.Validating

    End Sub
#End Region

#Region "cboUnitForLength_Validating"
    Private Sub cboUnitForLength_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboUnitForLength.Validating

    End Sub
#End Region

#Region "cboUnitForWidth_Validating"
    Private Sub cboUnitForWidth_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboUnitForWidth.Validating

    End Sub

#End Region

#Region " cboSupplier_Validating "
    Private Sub cboSupplier_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboSupplier.Validating
    End Sub
#End Region

#Region " cboSupplier_KeyDown "

    Private Sub cboSupplier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSupplier.KeyDown
    End Sub

#End Region

#Region " txtSupplierItemName_Validating "
    Private Sub txtSupplierItemName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupplierItemName.Validating
    End Sub
#End Region


#Region " btnPicture_Click "
    Private Sub btnPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPicture.Click
    End Sub

#End Region

#Region " PictureEdit1_ImageChanged "
    Private Sub PictureEdit1_ImageChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region


#Region "cmbUnit2_KeyDown"
    Private Sub cmbUnit2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnit2.KeyDown
    End Sub
#End Region

#Region "cmbUnit3_KeyDown"
    Private Sub cmbUnit3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUnit3.KeyDown
    End Sub
#End Region

#Region "cmbUnit2_SelectedIndexChanged"
    Private Sub cmbUnit2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit2.SelectedIndexChanged
    End Sub
#End Region


#Region "cmbUnit2_Validating"
    Private Sub cmbUnit2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbUnit2.Validating
    End Sub
#End Region

#Region "cmbUnit3_Leave"
    Private Sub cmbUnit3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "cmbUnit3_Validating"
    Private Sub cmbUnit3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbUnit3.Validating
    End Sub
#End Region

#Region "chkSetSubstituteItems_Click"
    Private Sub chkSetSubstituteItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSetSubstituteItems.Click


    End Sub
#End Region

#Region "chkSetSubstituteItems_Leave"
    Private Sub chkSetSubstituteItems_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSetSubstituteItems.Leave
    End Sub
#End Region

#Region "chkSetSubstituteItems_ProcessTabKey"
    Private Sub chkSetSubstituteItems_ProcessTabKey(ByVal forward As Boolean) Handles chkSetSubstituteItems.ProcessTabKey
    End Sub
#End Region

#Region " ShowSearchMaster "

    Protected Overrides Sub ShowSearchMaster()
    End Sub

#End Region

#Region " CheckAllowControlEnterUnitCombo "
    Private Function CheckAllowControlEnterUnitCombo(ByVal UID As Integer, ByVal symbol As String) As Boolean

    End Function
#End Region

    Private Sub chkSetSubstituteItems_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkSetSubstituteItems.Validating

    End Sub

    Private Sub cboBrand_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBrand.KeyDown
    End Sub

    Private Sub cboBrand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboBrand.Validating

    End Sub

#Region "cboManufacturer_KeyDown"
    Private Sub cboManufacturer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboManufacturer.KeyDown
    End Sub
#End Region

    Private Sub cboManufacturer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboManufacturer.Validating

    End Sub

    Private Sub txtModel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtModel.Validating

    End Sub

#Region " chkRateInclusiveOfVAT_CheckedChanged "
    Private Sub chkRateInclusiveOfVAT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRateInclusiveOfVAT.CheckedChanged

    End Sub
#End Region

#Region " chkRateInclusiveOfVAT_Validating "

    Private Sub chkRateInclusiveOfVAT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkRateInclusiveOfVAT.Validating

    End Sub

#End Region

    Private Sub txtBin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBin.Validating

    End Sub

    Private Sub bbiLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiLoad.ItemClick

    End Sub
    Private Sub LoadImage(ByRef f As FileDetails)

    End Sub

    Private Sub RemoveImage()
    End Sub

    Private Sub bbiRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiRemove.ItemClick

    End Sub

    Private Sub cboUnitForPrinting_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboUnitForPrinting.Validating
     End Sub

    Private Sub lblPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboTypeOfItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypeOfItem.KeyDown
     End Sub

#Region "cboTypeOfItem_Validating"
    Private Sub cboTypeOfItem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboTypeOfItem.Validating

    End Sub
#End Region


    Private Sub txtExMfgItemName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExMfgItemName.Validating

    End Sub

    Private Sub txtExMfgIdentificationMark_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExMfgIdentificationMark.Validating

    End Sub

    Private Sub txtExMfgAvgContentPerPkg_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExMfgAvgContentPerPkg.Validating
    End Sub


    Private Sub txtExMfgAbetment_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExMfgAbetment.Validating

    End Sub

#Region "chkIsNonReturnable_Validating"
    Private Sub chkIsNonReturnable_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkIsNonReturnable.Validating

    End Sub
#End Region

    Private Sub cmdOpenAttachments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenAttachments.Click

    End Sub

    Private Sub chkCostCentres_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkCostCentres.Validating

    End Sub


    Private Sub chkAttributes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttributes.Click

    End Sub


    Private Sub chkAttributes_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttributes.Leave

    End Sub

    Private Sub chkAttributes_ProcessTabKey(ByVal forward As Boolean) Handles chkAttributes.ProcessTabKey

    End Sub

    Private Sub cmbExpiryDateFormat_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbExpiryDateFormat.Validating

    End Sub

    Private Sub ChangeTab()
    End Sub

    Private Sub txtDummy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub TabControl1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SizeChanged

    End Sub

    Private Sub TabControl1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TabControl1.Validating

    End Sub

#Region " UpdateTheme "

    Protected Overrides Sub UpdateTheme()

    End Sub

#End Region


#Region " GetExciseDetails "
    Private Sub GetExciseDetails()

    End Sub
#End Region

#Region "chkTraderExciseDetails_Click"
    Private Sub chkTraderExciseDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTraderExciseDetails.Click
    End Sub
#End Region

#Region "chkTraderExciseDetails_Leave"
    Private Sub chkTraderExciseDetails_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTraderExciseDetails.Leave
    End Sub
#End Region

#Region "chkTraderExciseDetails_ProcessTabKey"
    Private Sub chkTraderExciseDetails_ProcessTabKey(ByVal forward As Boolean) Handles chkTraderExciseDetails.ProcessTabKey
    End Sub
#End Region

#Region "chkTraderExciseDetails_Validating"
    Private Sub chkTraderExciseDetails_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkTraderExciseDetails.Validating
    End Sub
#End Region

#Region "GetExciseManufacturingDetails"
    Private Sub GetExciseManufacturingDetails()

    End Sub
#End Region

    Private Sub setStateOfExciseMfgDetails()


    End Sub

    Private Sub chkUseForExciseManufacturing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseForExciseManufacturing.Click

    End Sub

    Private Sub chkUseForExciseManufacturing_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseForExciseManufacturing.Leave

    End Sub

    Private Sub chkUseForExciseManufacturing_ProcessTabKey(ByVal forward As Boolean) Handles chkUseForExciseManufacturing.ProcessTabKey

    End Sub

    Private Sub chkUseForExciseManufacturing_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkUseForExciseManufacturing.Validating
    End Sub

    Private Sub txtReorderQty_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReorderQty.Validating

    End Sub

    Private Sub txtConsumptionOfLast_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtConsumptionOfLast.Validating
    End Sub
    Private Sub cboConsumptionPeriod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboConsumptionPeriod.Validating
     End Sub

    Private Sub cboReorderPriority_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboReorderPriority.Validating

    End Sub
    Private Sub cboReorderRoundingMethod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboReorderRoundingMethod.Validating

    End Sub

    Private Sub txtReorderRoundingLimit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReorderRoundingLimit.Validating

    End Sub

    Private Sub txtMinimumQty_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMinimumQty.Validating

    End Sub
    Private Sub txtMOConsumptionOfLast_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMOConsumptionOfLast.Validating
    End Sub


    Private Sub cboMOConsumptionPeriod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMOConsumptionPeriod.Validating
    End Sub
    Private Sub cboMinOrderPriority_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMinOrderPriority.Validating
    End Sub

    Private Sub cboMinOrderRoundingMethod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMinOrderRoundingMethod.Validating
    End Sub

    Private Sub txtMinOrderRoundingLimit_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMinOrderRoundingLimit.Validating
    End Sub

    Public Structure DistinctUnits
        Public stkId As Integer
        Public UnitBase1 As Integer
        Public UnitAdd1 As Integer
        Public ConversionBase1 As Decimal
        Public ConversionAdd1 As Decimal
        Public UnitBase2 As Integer
        Public UnitAdd2 As Integer
        Public DenominatorFactor As Decimal
        Public ConversionFactor As Decimal
        Public BaseUnit As Integer
        Public AdditionalUnit As Integer
    End Structure

    ''' <summary>Adds a user-defined field (asked for by its caption) to the stock items.</summary>
    Protected Overrides Sub UDFCreation()
        ' Passes the stock item table name to the base UDFCreation overload.
        UDFCreation("tblStockItem")
    End Sub

    ''' <summary>Asks for the value of each user-defined field of the stock item on screen and stores it.</summary>
    Protected Overrides Sub UDFEntry()
        ' Skipped while no item entity exists; otherwise the base overload gets the table name and
        ' the entity's primary key.
        If stockItem IsNot Nothing Then UDFEntry("tblStockItem", stockItem.PrimaryKey)
    End Sub

End Class
