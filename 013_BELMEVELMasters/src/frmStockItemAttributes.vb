' Manages stock item attribute templates, which are rows of the ItemAttribute table holding a
' name, a description and remarks. On load, FillTemplates fills the cmbUnderView picker and
' CreateNew puts a fresh, unsaved record into SIAttributes. Picking a template loads that record
' into SIAttributes and copies its fields into the text boxes for altering. Save writes the text
' boxes back into that same object, and DeleteEntry removes it; both then refill the picker. The
' inherited mLoadingData flag is raised around each refill so the picker's selection handler
' ignores the changes the refill makes.
Imports BalloonCS
Imports GridExtensions
Imports Landevel.UI
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports BELMEVEL.BL
Imports BELMEVEL.Interfaces
Imports BELMEVEL.UI.Controls


Partial Public Class frmStockItemAttributes
    Inherits BELMEVEL.MasterBaseNew
    Implements IDataEntry, IWindowID, IMultiUserSecurity
    '############################################################
#Region "   Modular Variables   "
    Dim IsClick As Boolean
    Dim ShowAfterCheckUnCheck As Boolean
    Dim UnitsVar As DistinctUnits
    ''' <summary>
    ''' The one record the form is working on. CreateNew replaces it with a fresh record, and
    ''' picking a template replaces it with a stored one. InternalSave and DeleteEntry act on
    ''' whatever it holds at that moment, so each text box edit lands on this object only when
    ''' saving.
    ''' </summary>
    Dim SIAttributes As IItemAttribute

    Dim baseUnit As String
    Dim CreateOrAlterMode As Boolean
    Dim CategoryId, StockGroupId As Integer
    Const ATT_NAME As String = "Name"
    Const DUPLICATE As String = "Duplicate"
    Const TOTAL As String = "TOTAL"
    Const iStartRow As Integer = 3
    Const MSGDuplicateEntry As String = "Duplicate Entry!"
    ''' <summary>
    ''' Enum members number from zero in declaration order, so AttributeTag is 0, NameTag is 1,
    ''' Attribute is 2, Name is 3 and Description is 4. Reordering the members changes every column
    ''' index taken from them.
    ''' </summary>
    Private Enum ECOL
        AttributeTag
        NameTag
        Attribute
        Name
        Description
    End Enum
#End Region


#Region "Neccessary Form Events"
    Private Sub AddNavigationControls()

    End Sub
    Private Sub ChangeTab()

    End Sub
    Private Sub txtDummy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TabControl1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub TabControl1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#End Region


    Private Sub frmStockItemAttributes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The picker must be filled before CreateNew clears its selection. CreateNew must run
        ' before any save, because SIAttributes starts as Nothing and InternalSave would fail when
        ' it assigns the name.
        FillTemplates()
        CreateNew()
    End Sub

    ''' <summary>The saved templates, to pick one for altering.</summary>
    Private Sub FillTemplates()
        ' The flag tells cmbUnderView_SelectedIndexChanged to return at once, so refilling and
        ' clearing the list never loads a record over the one being edited.
        mLoadingData = True
        ' ItemAttributeID becomes each entry's value, which the selection handler converts to the
        ' key it loads. Name is the visible text, and entries are sorted by name.
        FillUnderViewCombo("SELECT ItemAttributeID, Name FROM ItemAttribute ORDER BY Name", "Name", "ItemAttributeID")
        ' Leaves nothing picked after a refill, even when the record just saved or deleted was
        ' selected before.
        cmbUnderView.SelectedIndex = -1
        mLoadingData = False
    End Sub


#Region "Grid Related events and Member functions"

    Private Sub Unselect(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GridLoad()


    End Sub

#End Region


#Region "Grid Validation"

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean


    End Function

    Private Function IsDuplicateEntry(ByVal iRow As Integer, ByVal iCol As Integer, ByVal IsAttribute As Boolean, ByVal iCurrentText As String) As Boolean
    End Function

    Private Function StartRow(ByVal iRow As Integer) As Integer

    End Function
    Private Function LastRow(ByVal rowIndex As Integer) As Integer

    End Function

    Private Sub DelRow(ByVal iRow As Integer, ByVal iCol As Integer)

    End Sub

#End Region

#Region "Grid Events"

    Private Sub StyleAttributes(ByVal rowIndex As Integer, Optional ByVal value As String = "")


    End Sub

    Private Sub StyleName(ByVal rowIndex As Integer, ByVal AttributeName As String, Optional ByVal Name As String = "", Optional ByVal Description As String = "")

    End Sub

    Private Sub ResetIndent(ByVal iRow As Integer)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub
#End Region

#Region "   Interface Members   "

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
    End Function

    ''' <summary>
    ''' Implements IMultiUserSecurity. It returns a BELMEVEL.MultiUserSecurity value that identifies this
    ''' form.
    ''' </summary>
    Public Function GetMultiUserSecurityID() As BELMEVEL.MultiUserSecurity Implements BELMEVEL.IMultiUserSecurity.GetMultiUserSecurityID
    End Function
#End Region

#Region "   Private Member Function    "


    Private Sub FillAttributeDetails()


    End Sub


    Private Function MapAttributeDetails() As Boolean


    End Function

    Private Function ValidDetailData() As Boolean


    End Function

    Private Function ValidateAttributeDetails() As Boolean

    End Function

    Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, Optional ByVal ico As Global.BalloonCS.BalloonIcon = Global.BalloonCS.BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)

    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ShowItemMatrix()


    End Sub

    Protected Overrides Sub ShowSearchMaster()
    End Sub

    Protected Overrides Sub UpdateTheme()
    End Sub
#End Region
    Private Sub cmbAltUnit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#Region "ComboBox Specific Code"



    Private Sub cmbUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub


    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' There are three reasons to ignore a change: a refill is in progress, the selection was
        ' cleared to -1, or the value is not numeric and so cannot be used as a key. IsNumeric
        ' accepts a numeric string such as "12" as well as a number, and CInt then gives 12.
        If mLoadingData OrElse cmbUnderView.SelectedIndex < 0 OrElse Not IsNumeric(cmbUnderView.SelectedValue) Then Return
        ' A template picked in the list is opened for altering.
        SIAttributes = CType(New ItemAttributeView().GetByPrimaryKey(CInt(cmbUnderView.SelectedValue)), IItemAttribute)
        txtName.Text = SIAttributes.ItemAttributeName
        txtDesc.Text = SIAttributes.Description
        txtRemarks.Text = SIAttributes.Remarks
        ' Marks the form as altering a stored template rather than adding a new one. CreateNew
        ' does not set these two values back.
        ModeCA = eSaveModeType.Alter
        IsAddMode = False
    End Sub

    Private Sub setStateOfMaintainBatchwise()


    End Sub

    Private Sub SetStateOfUsedItem()

    End Sub

    Private Sub setVisibleControls()

    End Sub

    Private Sub setStateOfExciseDetails()

    End Sub
    Private Sub cmbUnits_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cmbAltUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#Region "Combobox's in the breadcumb"
    Private Sub cmbUnder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cmbCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cmbUnits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cmbAltUnit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub


    Private Sub cmbUnits_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#End Region

    Private Sub chkBoM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkBoM_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkBoM_ProcessTabKey(ByVal forward As Boolean)

    End Sub


    Private Sub chkSetStdRate_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkSetStdRate_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkSetStdRate_ProcessTabKey(ByVal forward As Boolean)


    End Sub

    Private Sub chkSpecifyDefaultLedgers_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub chkSpecifyDefaultLedgers_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkSpecifyDefaultLedgers_ProcessTabKey(ByVal forward As Boolean)

    End Sub


    Private Sub chkMaintainBatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkExpiryDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "Basic Data Entry Code"
    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtName_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtWhere_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)


    End Sub


    Private Sub txtBase_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)


    End Sub


    Private Sub txtWhere_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtRateOfDuty_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtMRP_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtBase_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ShowAttributeDetailsForm()

    End Sub

    Private Sub UnitsChecking(ByVal UnitBase As String, ByVal UnitAlt As String)

    End Sub

    Private Sub UnitsCheckingNew(ByVal UnitBase As String, ByVal UnitAlt As String)

    End Sub
    Private Sub SetBaseUnitsInConversionTextBoxNew()

    End Sub


    Private Sub SetBaseUnitsInConversionTextBox()


    End Sub

    Private Sub FillStockGroupCombo()
    End Sub
    Private Sub FillStockCategoryCombo()

    End Sub

    Private Function FillUnitDatatable() As DataTable


    End Function
    Private Sub FillUnitCombo(ByVal cbo As AutoCompleteCombo)

    End Sub
    Private Sub FillUnitCombo()

    End Sub
    Private Sub FillAltUnitCombo()

    End Sub
    Private Sub FillWarrantyCombo()
    End Sub
    Private Sub FillSupplierCombo()

    End Sub

    Private Sub FillBrandCombo()

    End Sub

    Private Sub FillManufacturerCombo()

    End Sub
    Private Sub FillUnitForPrintingCombo()

    End Sub
    Private Sub FillTypeOfItem()
    End Sub


    Private Sub FillcmbUnderviewCombo()


    End Sub

    Private Sub FillcmbUnderviewCombo_OLD()


    End Sub
    Private Sub FillCostingMethod()
    End Sub


    Private Sub SetCurrentGridValue()

    End Sub


    Private Function IsDulicatePartNoInComboList(ByVal sMatchText As String, ByVal sTable As String, ByVal IsAddMode As Boolean, _
                                             ByVal ParentID As Integer) As Boolean

    End Function


    Private Function IsDulicatePartNoInComboListNew(ByVal sMatchText As String, ByVal sTable As String, ByVal IsAddMode As Boolean, _
                                             ByVal ParentID As Integer) As Boolean


    End Function


    Private Sub cmbUnits_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


#Region "CRUD related methods"

    Private Sub PersistValues()

    End Sub
    Private Sub PersistValuesNew()

    End Sub


#End Region

    Private Function ConvertUnitsToBaseUnits(ByVal unitID As Integer) As Decimal

    End Function

    Private Function GetUnitsDataTable() As DataTable

    End Function

    Private Function GetUnitsData() As DataTable


    End Function

    <Obsolete()> _
    Private Function GetUnitsDataTableNew() As DataTable

    End Function

    Private Function ValidBOM() As Boolean

    End Function


    Private Function ValidDefaultLedgers() As Boolean

    End Function


    Private Function ValidStdRate() As Boolean

    End Function


    Private Function CheckAllDataBeforeClosing() As Boolean


    End Function

    Private Function ShowOpeningRateTextBox() As Boolean

    End Function

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub


    ''' <summary>Saves the template being entered: its name, description and remarks.</summary>
    Private Function InternalSave() As Boolean
        ' Trim makes a name of only spaces count as blank, so "   " is rejected like "". The save
        ' stops and returns False before any field is copied into the record.
        If Trim(txtName.Text) = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            Return False
        End If
        ' Removes the required-field error left by an earlier failed attempt, now that the name is
        ' present.
        ClearError(txtName)
        ' The untrimmed text is stored, so a name typed as " Red " keeps its surrounding spaces.
        SIAttributes.ItemAttributeName = txtName.Text
        SIAttributes.Description = txtDesc.Text
        SIAttributes.Remarks = txtRemarks.Text
        ' The description and remarks go in as typed, empty or not. Only the name is checked.
        SIAttributes.Save()
        ' Refills the picker so a new or renamed template shows at once. The refill runs with
        ' mLoadingData raised and clears the selection, so SIAttributes still holds the object
        ' just saved. A second Save therefore writes to that same object again rather than
        ' creating another one.
        FillTemplates()
        Return True
    End Function
    Private Function InternalSaveAs(ByVal newName As String) As Boolean

    End Function

    'Base CRUD
    Public Function Save() As Boolean Implements IDataEntry.Save
        ' Returns False only when the name is blank. Otherwise the result is True once the
        ' record's Save call returns.
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

    End Function
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' A new, unsaved record from the view object's factory. It stays in place until a template
        ' is picked, so saving right after CreateNew stores a new template.
        SIAttributes = New ItemAttributeView().CreateStockItemAttribute()
        txtName.Text = ""
        txtDesc.Text = ""
        txtRemarks.Text = ""
        ' Clearing the picker while mLoadingData is not raised still reaches the selection
        ' handler. The handler returns because the index is below zero, so the fresh record is
        ' kept.
        cmbUnderView.SelectedIndex = -1
    End Sub
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' A primary key of 0 is taken to mean the record is not stored yet, so nothing is deleted
        ' and the list is not refilled.
        If SIAttributes.PrimaryKey = 0 Then Return
        SIAttributes.Delete()
        ' Refills the picker so the deleted template no longer appears and nothing is shown as
        ' selected.
        FillTemplates()
    End Sub


    Private Sub IDataEntry_CancelEntry() Implements BELMEVEL.IDataEntry.CancelEntry

    End Sub
    Private Sub IDataEntry_PrintDirect() Implements BELMEVEL.IDataEntry.PrintDirect

    End Sub
    Private Sub IDataEntry_PrintPreview() Implements BELMEVEL.IDataEntry.PrintPreview

    End Sub
    Private Sub IDataEntry_SynchronizeData() Implements BELMEVEL.IDataEntry.SynchronizeData

    End Sub
    Private Sub FeaturesChanged() Implements BELMEVEL.ITrackFeatures.FeaturesChanged

    End Sub
#End Region


    Private Function GetDecimalPlaces() As Integer

    End Function

    Private Sub chkUseExpBatch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkSalesAsMfg_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkRejectionsAsScrap_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkPurchaseAsConsumed_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkTrackMfgDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkMRPinclusiveOfVAT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkMaintainBatch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkIgnorePhyDiff_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbCategory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbCostMethod_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbUnder_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtDesc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtMRP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtRateOfDuty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtRemarks_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtVat_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkBoM_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkSpecifyDefaultLedgers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkSetStdRate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkExpiryDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkTrackSerialNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkTrackSerialNumbers_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkIsInactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkIsInactive_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbAltUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    <Obsolete()> _
    Private Sub setEnableStateOfExcise()

    End Sub

#Region "Pricing"
    Private Sub cboWarranty_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cboWarranty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub cboWarranty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub cboBarcodeType_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub cboBarcodeType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#End Region


    Private Sub chkItemIsNotDiscountable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkItemIsNotDiscountable_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub ShowSubstituteForm()

    End Sub

    Private Sub chkAllowCommission_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub 'chkAllowCommission_CheckedChanged
    Private Sub chkAllowCommission_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtHSNCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


    Private Sub txtGrossWeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


    Private Sub txtNettWeight_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboSupplier_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboSupplier_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txtSupplierItemName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmbUnit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub cmbUnit3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub


    Private Sub cmbUnit2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmbUnit2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbUnit3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmbUnit3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkSetSubstituteItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkSetSubstituteItems_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkSetSubstituteItems_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Function CheckAllowControlEnterUnitCombo(ByVal UID As Integer, ByVal symbol As String) As Boolean

    End Function
    Private Sub chkSetSubstituteItems_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cboBrand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub cboBrand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        With cboBrand

        End With
    End Sub
    Private Sub cboManufacturer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub cboManufacturer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub txtModel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


    Private Sub chkRateInclusiveOfVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkRateInclusiveOfVAT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtBin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkIncludeName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cboUnitForPrinting_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub GetExciseDetails()

    End Sub
    Private Sub chkTraderExciseDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkTraderExciseDetails_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkTraderExciseDetails_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkTraderExciseDetails_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub GetExciseManufacturingDetails()

    End Sub
    Private Sub setStateOfExciseMfgDetails()

    End Sub
    Private Sub chkUseForExciseManufacturing_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkUseForExciseManufacturing_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub chkUseForExciseManufacturing_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub chkUseForExciseManufacturing_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub
    Private Sub cboTypeOfItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cboTypeOfItem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtExMfgItemName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtExMfgIdentificationMark_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub txtExMfgAvgContentPerPkg_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtExMfgAbetment_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkCostCentres_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkAttributes_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkAttributes_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkAttributes_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    ''' <summary>
    ''' A value type, so assigning one DistinctUnits variable to another copies every member rather
    ''' than sharing them. Each Integer and Decimal member starts at zero until set, including those
    ''' in UnitsVar.
    ''' </summary>
    Public Structure DistinctUnits
        Dim stkId As Integer ' stkid
        Dim UnitBase1, UnitAdd1 As Integer
        Dim ConversionBase1, ConversionAdd1 As Decimal
        Dim UnitBase2, UnitAdd2 As Integer
        Dim DenominatorFactor, ConversionFactor As Decimal
        Dim BaseUnit, AdditionalUnit As Integer
    End Structure
End Class
