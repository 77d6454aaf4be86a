Option Strict On
Option Explicit On

''' -----------------------------------------------------------------------------
''' <summary>
''' 	This class is used to create Custom Formula to calculate a Payment Head Amount
''' </summary>
''' -----------------------------------------------------------------------------
Friend Class frmFormulaDetails
    Implements IDataEntry, IWindowID, IMultiUserSecurity

#Region " Constants, Variables and Enumerations "

    Private payHeadType As Enums.ePaymentHeadType
    Private view As IFormulaDetailsView
    Private formulaRow As IFormulaDetails
    ''' <summary>
    ''' Fixed row offset used as the form's starting row index; it is a constant, so it cannot
    ''' change while the form is running.
    ''' </summary>
    Const iStartRow As Integer = 2

    Private coll As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection

    ''' <summary>
    ''' Column indexes in the slab grids. Numbering starts at 2, so indexes 0 and 1 have no member
    ''' here. Each value must equal the real column position, or reads and writes land in the wrong
    ''' column.
    ''' </summary>
    Private Enum SlabColumns As Integer
        StartAmount = 2
        EndAmount = 3
        Value = 4
    End Enum

    ''' <summary>
    ''' Column positions in the formula list grid, also starting at 2. Keep these in step with the
    ''' column layout whenever a column is added, removed or moved.
    ''' </summary>
    Private Enum ColPosition
        FormulaType = 2
        StartDate = 3
        EndDate = 4
        MinAmount = 5
        MaxAmount = 6
        ApplyAll = 7
        IsBlocked = 8
    End Enum

#End Region

#Region " New() "

    ''' <summary>
    ''' The pay head type is a required constructor argument, so the form cannot be created without
    ''' one.
    ''' </summary>
    Public Sub New(ByVal paymentHead As Enums.ePaymentHeadType)
    End Sub

#End Region

#Region " Form Level Functions "

    Private Sub AddNavigationControls()

    End Sub

#End Region

#Region " Tab Control Related "
    Private Sub ChangeTab()
    End Sub
#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Runs once the base class has finished a master save. This override only re-adds the
    ''' navigation controls, so any other refresh needed after a save has to go here as well.
    ''' </summary>
    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        AddNavigationControls()
    End Sub

    ''' <summary>
    ''' In Windows Forms, returning True from ProcessCmdKey marks the key as handled and stops it
    ''' from reaching the focused control. Returning False lets normal processing continue.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    End Function

    Private Sub FillAllowance()
    End Sub

#Region " - Grid Fill,Formatting And Validations - "

    Private Sub FillGrid()
    End Sub

    Private Sub FillGridAfterDelete()

    End Sub

    Private Sub FillPaymentHeadCombo()

    End Sub

    Private Sub DefaultValues()

    End Sub

    Public Sub AddFormula()
    End Sub

    Private Sub EditFormula()
    End Sub

    Private Function SaveAsHead() As Boolean

    End Function

    Private Function SaveInHead() As Boolean

    End Function

    Private Sub DeleteFormula()

    End Sub

    Private Sub EmptyFill()

    End Sub

    Private Sub Edit()
    End Sub

    Private Sub RetrieveData()
    End Sub

    ''' <summary>
    ''' When the caller leaves out the alignments, the text is placed left and vertically centred.
    ''' </summary>
    Private Sub SetValueInGrid(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String, Optional ByVal horizAlign As Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Left, Optional ByVal verticalAlign As Syncfusion.Windows.Forms.Grid.GridVerticalAlignment = Syncfusion.Windows.Forms.Grid.GridVerticalAlignment.Middle)
    End Sub

    Private Sub FormatGrid()
    End Sub

    Private Sub FormatSlabGrid()
    End Sub

    Private Sub FormatSubTotalSlabGrid()

    End Sub

    Private Sub FillAllCombo()
    End Sub

    Private Sub FillCategory()

    End Sub

    Private Sub FillDepartment()

    End Sub

    Private Sub FillDesignation()

    End Sub

    Private Sub FillGrade()

    End Sub

    Private Sub FillLocation()

    End Sub

    Private Sub FillUnitofMeasure()

    End Sub

    Private Sub FillLeaves()


    End Sub

    ''' <summary>
    ''' The grd parameter shadows the form's grd field, so inside this function grd means the grid
    ''' that was passed in. rowIndex and colIndex are ByRef, so any change made here is seen by the
    ''' caller.
    ''' </summary>
    Private Function SlabGridValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByVal grd As GridExtensions.DataEntryGrid) As Boolean

    End Function

#End Region

#Region " - Save Related -"

    Private Function SaveData() As Boolean

    End Function

    Private Function SaveAsData(ByVal newStartDate As Date, ByVal newEndDate As Date) As Boolean
    End Function

    ''' <summary>
    ''' This parameterless Sub shares its name with the SaveFormula function below. Visual Basic
    ''' chooses between them by argument count, so a call with no arguments always reaches this one.
    ''' </summary>
    Private Sub SaveFormula()


    End Sub

    Private Sub CancelFormula()
    End Sub

    Private Function SaveInData(ByVal HeadID As Integer, ByVal newStartDate As Date, ByVal newEndDate As Date) As Boolean

    End Function
    ''' <summary>
    ''' The grd parameter shadows the form's grd field, so this works on whichever grid the caller
    ''' passes, including the sub-total slab grid.
    ''' </summary>
    Private Sub SetSlabDetailsObject(ByVal grd As GridExtensions.DataEntryGrid)

    End Sub
    Private Sub SetOtherDetailsInObject()
    End Sub

    ''' <summary>
    ''' Overload of SaveFormula that takes the head and the validity dates. A call with three
    ''' arguments reaches this version, not the parameterless Sub.
    ''' </summary>
    Private Function SaveFormula(ByVal HeadID As Integer, ByVal formulaStartDate As Date, ByVal formulaEndDate As Date) As Boolean

    End Function
    ''' <summary>
    ''' listListbox is ByRef, so assigning it here would replace the caller's reference. When HeadID
    ''' is omitted it is 0.
    ''' </summary>
    Private Function GetMarkedListItem(ByRef listListbox As Landevel.UI.XpCheckedListBox2, Optional ByVal HeadID As Integer = 0) As String
    End Function


    ''' <summary>
    ''' The grd parameter shadows the form's grd field, so the row is removed from the grid that was
    ''' passed in.
    ''' </summary>
    Private Sub DeleteRow(ByVal grd As GridExtensions.DataEntryGrid)

    End Sub

    Private Sub EnableGrid()
    End Sub

    Private Sub DisableGrid()
    End Sub

#End Region

#End Region

#Region " Event Handlers "

#Region " CommonTaskClick "
    Private Sub frmPymtHeadDtls_CommonTasksItemClicked(ByVal tag As String)


    End Sub
#End Region

#Region " Form Events "

    Private Sub frmFormulaDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

    Private Sub frmPymtHeadDtls_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub frmPymtHeadDtls_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtDummy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region " Production Related "

    Private Sub chkProduction_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
#End Region

#Region " Textboxes' Validating Events - Production Related "
    ''' <summary>
    ''' In Windows Forms, setting e.Cancel to True in a Validating handler keeps focus on the
    ''' control. The same rule applies to every Validating handler on this form.
    ''' </summary>
    Private Sub txtRateIf_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtRateElse_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtProducedUnits_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region " Attendance Related "

    Private Sub pnlFormulaType_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Wired through Handles, so it is attached as soon as the form's WithEvents field holds a
    ''' grid.
    ''' </summary>
    Private Sub SlabGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SlabGrid.KeyDown

    End Sub

#End Region

#Region " Checkstate changed Events "

    Private Sub chkAttendance_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region " Radiogroup's SelectedIndexChanged "

    Private Sub rGroupSlabValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rGroupSlabPeriod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rGroupPercentPeriod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub rgSubTotal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub rGroupFormulaType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rGroupScopeOfFormula_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#End Region

#Region " MoveToNext/Prev Control "

    Private Sub txtFixAmt_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub cmbRoundOff_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub dtPercentEndDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub dtSlabEndDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbCalcAttend_ProcessTabKey(ByVal forward As Boolean)

    End Sub
    Private Sub cmbCheckFail_ProcessTabKey(ByVal forward As Boolean)

    End Sub

#End Region

#Region " SlabGridValidating "

    ''' <summary>
    ''' rowIndex, colIndex and Cancel are ByRef, so changes made here go back to the grid that
    ''' raised the event. Cancel is the handler's only way to refuse the value.
    ''' </summary>
    Private Sub SlabGrid_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles SlabGrid.ValidateCell

    End Sub

    ''' <summary>
    ''' Same ByRef contract as the slab grid handler. Here it applies to the main grid declared in
    ''' the designer file.
    ''' </summary>
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell

    End Sub

#End Region

#Region " TextBoxes' Validating Events - Percent Based "


    Private Sub txtPercent_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtSlabElseAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtMaxAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtFixAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    ''' <summary>
    ''' rowIndex and colIndex are ByRef, but there is no Cancel parameter, so this event cannot
    ''' block the focus change.
    ''' </summary>
    Private Sub SlabGrid_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles SlabGrid.ValidateCellOnLostFocus

    End Sub

    Private Sub txtAttendDays_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtMinAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

#End Region

#Region " ListBoxes' SelectedIndexChanged Events For ""SELECT ONLY ONE"""
    Private Sub listSlabBasicTypeOld_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SelectOneItem(ByVal chkListBox As Landevel.UI.XpCheckedListBox2)


    End Sub
    Private Sub listSlabBasicTypeNew_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub listPercentBasicType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " ComboBoxes' SelectedIndexChanged Events "

    Private Sub cmbCheckFail_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmbCheckPass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Overrides the base class handler. Base behaviour runs only if this method calls MyBase.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub cmbUnits_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region " Control's Validating Events "
    Private Sub chkAttendance_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub chkBlockFormula_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub chkFixPerDay_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub chkProduction_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbCalcAttend_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


    End Sub

    Private Sub cmbCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbCategory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cmbDepartment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbDepartment_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbDesignation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbDesignation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbGrade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbGrade_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub cmbLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbLocation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub cmbCheckFail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cmbCheckPass_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cmbRoundOff_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub cmbUnits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cmbUnits_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub dtFormulaEndDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub dtFormulaStartDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub dtPercentFromDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub dtSlabStartDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub rGroupFormulaType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rGroupPercentPeriod_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rGroupScopeOfFormula_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rGroupSlabPeriod_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rGroupSlabValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rgSubTotal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub listPercentBasicType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub listSlabBasicTypeNew_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub listSlabBasicTypeOld_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region
#Region "subTotalSlabGrid"
    ''' <summary>
    ''' Wired through Handles, like the slab grid KeyDown handler, but for the sub-total slab grid.
    ''' </summary>
    Private Sub subTotalSlabGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles subTotalSlabGrid.KeyDown
    End Sub
    ''' <summary>
    ''' Same ByRef contract as SlabGrid_ValidateCell. Cancel is the only way to refuse a value in
    ''' the sub-total slab grid.
    ''' </summary>
    Private Sub subTotalSlabGrid_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles subTotalSlabGrid.ValidateCell

    End Sub
    ''' <summary>
    ''' No Cancel parameter here either, so this event cannot block the focus change.
    ''' </summary>
    Private Sub subTotalSlabGrid_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles subTotalSlabGrid.ValidateCellOnLostFocus

    End Sub
    Private Sub txtSubTotalPercentage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub txtSubTotalSlabElseAmt_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub rgSubTotalSlabValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub chkSlabBasedCumulativeCalculation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub chkSubTotalCumulativeCalculation_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
#End Region

#End Region


#Region " Interface "

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew

    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save

    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs


    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID

    End Function

#End Region

End Class
