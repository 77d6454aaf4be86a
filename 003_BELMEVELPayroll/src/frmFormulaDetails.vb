' Lets the user define amount formulas for one allowance or deduction payment head and store them
' through PaymentHeadFactory. On load the lookups, the head list and both grids are set up, then
' the inputs are reset and the chosen head's formulas are listed in grd; choosing another head in
' cmbUnderView lists that head's formulas instead. Save reads the inputs into one
' InsertPaymentHeadDetails call and, for slab formulas, adds one slab line per filled row of
' SlabGrid, then refreshes the list and resets the inputs. The head type given to the constructor
' sets the title, which heads cmbUnderView offers and the window ID. Both grids keep a hidden
' column 1, so their data columns start at 2, and the column enums must stay in step with the
' column counts and captions.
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

    ''' <summary>
    ''' Set once in the constructor and never changed afterwards. It sets the window title, filters
    ''' the head list in FillPaymentHeadCombo and picks the ID returned by GetWindowID.
    ''' </summary>
    Private payHeadType As Enums.ePaymentHeadType
    Private view As IFormulaDetailsView
    Private formulaRow As IFormulaDetails
    Const iStartRow As Integer = 2

    Private coll As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection

    ''' <summary>
    ''' Column 1 of SlabGrid is hidden (width 0 in FormatSlabGrid), so the three editable columns
    ''' start at 2. FormatSlabGrid takes ColCount from Value, so any member added after Value
    ''' changes the column count as well.
    ''' </summary>
    Private Enum SlabColumns As Integer
        StartAmount = 2
        EndAmount = 3
        Value = 4
    End Enum

    ''' <summary>
    ''' Column 1 of grd holds the formula ID that FillGrid writes and FormatGrid hides. FormatGrid
    ''' takes ColCount from IsBlocked and picks each caption by its offset from FormulaType, so the
    ''' members must stay consecutive and in the same order as the captions.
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
    ''' The title shows the deduction text for any head type other than Allowance.
    ''' </summary>
    Public Sub New(ByVal paymentHead As Enums.ePaymentHeadType)
        InitializeComponent()
        payHeadType = paymentHead
        Text = If(paymentHead = Enums.ePaymentHeadType.Allowance, "Allowance Formulas", "Deduction Formulas")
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

    Protected Overrides Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
        AddNavigationControls()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FillAllowance()
        ' A formula's base is made of the other heads (allowances and deductions alike).
        For Each list As Landevel.UI.XpCheckedListBox2 In New Landevel.UI.XpCheckedListBox2() {listPercentOldAllow, listSlabOldAllow}
            ' GetMarkedListItem reads these bound rows as DataRowView items and takes their ID
            ' column, so the query must keep returning an ID column.
            list.DataSource = PayrollQuery.Table("SELECT ID, Name FROM PaymentHeads ORDER BY Name")
            list.DisplayMember = "Name"
            list.ValueMember = "ID"
        Next
    End Sub

#Region " - Grid Fill,Formatting And Validations - "

    Private Sub FillGrid()
        ' SelectedValue is Nothing when the head list is empty or nothing is chosen, and 0 is then
        ' sent as the head ID. The rows come back ordered by start date, so the grid shows the
        ' head's formulas in date order.
        Dim formulas As DataTable = PayrollQuery.Table("SELECT ID, FormulaType, FormulaStartDate, FormulaEndDate, MinAmount, MaxAmount, ApplyToAll, IsBlock FROM PaymentHeadFormula WHERE PaymentHeadID = @P0 ORDER BY FormulaStartDate", If(cmbUnderView.SelectedValue, 0))
        ' RowCount does not include header row 0. Grid row r shows table row r - 1; for example,
        ' three formulas fill grid rows 1 to 3 from table rows 0 to 2.
        grd.RowCount = formulas.Rows.Count
        For r As Integer = 1 To formulas.Rows.Count
            Dim f As DataRow = formulas.Rows(r - 1)
            SetValueInGrid(r, 1, CStr(f("ID")))
            ' The stored number is shown as its eFormulaType name. SaveFormula stores the index of
            ' rGroupFormulaType, so the radio items must stay in the enum's order for the names to
            ' match.
            SetValueInGrid(r, ColPosition.FormulaType, CType(CInt(f("FormulaType")), Enums.eFormulaType).ToString())
            ' A null date or amount shows as an empty cell instead of going through CDate or CStr.
            SetValueInGrid(r, ColPosition.StartDate, If(IsDBNull(f("FormulaStartDate")), "", CDate(f("FormulaStartDate")).ToShortDateString()))
            SetValueInGrid(r, ColPosition.EndDate, If(IsDBNull(f("FormulaEndDate")), "", CDate(f("FormulaEndDate")).ToShortDateString()))
            ' Both amount columns are right aligned; the other columns use SetValueInGrid's
            ' default of left alignment.
            SetValueInGrid(r, ColPosition.MinAmount, If(IsDBNull(f("MinAmount")), "", CStr(f("MinAmount"))), Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right)
            SetValueInGrid(r, ColPosition.MaxAmount, If(IsDBNull(f("MaxAmount")), "", CStr(f("MaxAmount"))), Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right)
            SetValueInGrid(r, ColPosition.ApplyAll, If(CBool(f("ApplyToAll")), "Yes", "No"))
            SetValueInGrid(r, ColPosition.IsBlocked, If(CBool(f("IsBlock")), "Yes", "No"))
        Next
    End Sub

    Private Sub FillGridAfterDelete()

    End Sub

    ''' <summary>
    ''' Only heads of this form's type are offered. The change handler is detached while the source
    ''' is bound, because binding moves the selection and would otherwise run FillGrid partway
    ''' through. The Load sequence calls FillGrid itself once everything is set up.
    ''' </summary>
    Private Sub FillPaymentHeadCombo()
        ' The screen's view list (cmbUnderView) chooses the head whose formulas are entered.
        RemoveHandler cmbUnderView.SelectedIndexChanged, AddressOf cmbUnderView_SelectedIndexChanged
        ' The members are set before DataSource, so the list binds with its final display and
        ' value columns.
        cmbUnderView.DisplayMember = "Name"
        cmbUnderView.ValueMember = "ID"
        cmbUnderView.DataSource = PayrollQuery.Table("SELECT ID, Name FROM PaymentHeads WHERE HeadType = @P0 ORDER BY Name", CInt(payHeadType))
        AddHandler cmbUnderView.SelectedIndexChanged, AddressOf cmbUnderView_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Resets only the input controls. The formula list and the chosen head are left alone, so
    ''' SaveData, CreateNew and CancelEntry can call it without losing the user's place.
    ''' </summary>
    Private Sub DefaultValues()
        ' A new formula: for all employees from the start of this year, with no end, a flat amount.
        dtFormulaStartDate.Value = New Date(Today.Year, 1, 1)
        dtFormulaEndDate.Checked = False
        ' Index 0 of the scope group is the all-employees case, because SaveFormula treats only
        ' index 1 as specific.
        rGroupScopeOfFormula.SelectedIndex = 0
        rGroupFormulaType.SelectedIndex = 0
        rGroupSlabValue.SelectedIndex = 0
        cmbRoundOff.SelectedIndex = 0
        For Each input As Control In New Control() {txtMinAmt, txtMaxAmt, txtFixAmt, txtPercent, txtSlabElseAmt}
            input.Text = ""
        Next
        For Each list As Landevel.UI.XpCheckedListBox2 In New Landevel.UI.XpCheckedListBox2() {listPercentOldAllow, listPercentBasicType, listSlabOldAllow, listSlabBasicTypeOld}
            list.UnCheckAll()
        Next
        chkFixPerDay.Checked = False
        chkAttendance.Checked = False
        chkBlockFormula.Checked = False
        ' The slab grid goes back to five blank rows. SaveFormula skips any row whose Value cell
        ' is blank, so unused rows store nothing.
        SlabGrid.RowCount = 5
        For r As Integer = 1 To SlabGrid.RowCount
            ' The hidden column 1 is left as it is; only the From, To and Value cells are cleared.
            For c As Integer = SlabColumns.StartAmount To SlabColumns.Value
                SlabGrid(r, c).Text = ""
            Next
        Next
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
    ''' Alignment is written on every call, so a reused cell always takes the alignment of its
    ''' newest value. Calls that leave out the alignment get left and middle.
    ''' </summary>
    Private Sub SetValueInGrid(ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String, Optional ByVal horizAlign As Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Left, Optional ByVal verticalAlign As Syncfusion.Windows.Forms.Grid.GridVerticalAlignment = Syncfusion.Windows.Forms.Grid.GridVerticalAlignment.Middle)
        grd(rowIndex, colIndex).Text = value
        grd(rowIndex, colIndex).HorizontalAlignment = horizAlign
        grd(rowIndex, colIndex).VerticalAlignment = verticalAlign
    End Sub

    Private Sub FormatGrid()
        ' ColCount becomes 8, the value of the last ColPosition member. Column 1 stays in the grid
        ' for the formula ID but has width 0.
        grd.ColCount = ColPosition.IsBlocked
        grd.ColWidths(1) = 0
        Dim captions As String() = {"Type", "From", "To", "Minimum", "Maximum", "All", "Blocked"}
        ' The caption index is the column number minus 2. For example, column 5 (MinAmount) gets
        ' captions(3), "Minimum". The array needs one caption for each column from FormulaType to
        ' IsBlocked.
        For c As Integer = ColPosition.FormulaType To ColPosition.IsBlocked
            grd(0, c).Text = captions(c - ColPosition.FormulaType)
        Next
    End Sub

    ''' <summary>
    ''' This must run before DefaultValues, which clears columns 2 to 4 of every slab row.
    ''' </summary>
    Private Sub FormatSlabGrid()
        SlabGrid.ColCount = SlabColumns.Value
        SlabGrid.ColWidths(1) = 0
        SlabGrid(0, SlabColumns.StartAmount).Text = "From"
        SlabGrid(0, SlabColumns.EndAmount).Text = "To"
        SlabGrid(0, SlabColumns.Value).Text = "Value"
    End Sub

    Private Sub FormatSubTotalSlabGrid()

    End Sub

    ''' <summary>
    ''' Loads the five scope lookups that SaveFormula reads through its scope function, then the
    ''' head lists used as a formula's base.
    ''' </summary>
    Private Sub FillAllCombo()
        FillLocation()
        FillCategory()
        FillDepartment()
        FillDesignation()
        FillGrade()
        FillAllowance()
    End Sub

    Private Sub FillCategory()
        ' Each lookup holds its master table's ID and name columns, sorted by name. SaveFormula
        ' turns the selection's EditValue into the stored ID.
        cmbCategory.FillData(PayrollQuery.Table("SELECT CategoryID, Category FROM Category ORDER BY Category"), "CategoryID", "Category")
    End Sub

    Private Sub FillDepartment()
        cmbDepartment.FillData(PayrollQuery.Table("SELECT DeptID, Department FROM Department ORDER BY Department"), "DeptID", "Department")
    End Sub

    Private Sub FillDesignation()
        cmbDesignation.FillData(PayrollQuery.Table("SELECT DesignationID, Designation FROM Designation ORDER BY Designation"), "DesignationID", "Designation")
    End Sub

    Private Sub FillGrade()
        cmbGrade.FillData(PayrollQuery.Table("SELECT GradeID, Grade FROM Grade ORDER BY Grade"), "GradeID", "Grade")
    End Sub

    Private Sub FillLocation()
        cmbLocation.FillData(PayrollQuery.Table("SELECT LocationID, Location FROM Location ORDER BY Location"), "LocationID", "Location")
    End Sub

    Private Sub FillUnitofMeasure()

    End Sub

    Private Sub FillLeaves()


    End Sub

    Private Function SlabGridValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByVal grd As GridExtensions.DataEntryGrid) As Boolean

    End Function

#End Region

#Region " - Save Related -"

    ''' <summary>
    ''' Returns False, with every input kept, when no head can be found. On success the list is
    ''' refreshed for the same head and the inputs go back to their defaults.
    ''' </summary>
    Private Function SaveData() As Boolean
        ' A head typed (or stepped to) in the list without being chosen is the one of that name.
        If cmbUnderView.SelectedIndex < 0 Then cmbUnderView.SelectedIndex = cmbUnderView.FindStringExact(cmbUnderView.Text)
        ' FindStringExact gives -1 when no name matches, which leaves SelectedValue as Nothing, so
        ' text that matches no head stops the save here.
        If cmbUnderView.SelectedValue Is Nothing Then Return False
        ' Both dates are cut to their date part. An unchecked end date is passed as Date.MinValue.
        If Not SaveFormula(CInt(cmbUnderView.SelectedValue), dtFormulaStartDate.Value.Date, If(dtFormulaEndDate.Checked, dtFormulaEndDate.Value.Date, Date.MinValue)) Then Return False
        FillGrid()
        DefaultValues()
        Return True
    End Function

    Private Function SaveAsData(ByVal newStartDate As Date, ByVal newEndDate As Date) As Boolean
    End Function

    Private Sub SaveFormula()


    End Sub

    Private Sub CancelFormula()
    End Sub

    Private Function SaveInData(ByVal HeadID As Integer, ByVal newStartDate As Date, ByVal newEndDate As Date) As Boolean

    End Function
    Private Sub SetSlabDetailsObject(ByVal grd As GridExtensions.DataEntryGrid)

    End Sub
    Private Sub SetOtherDetailsInObject()
    End Sub

    ''' <summary>
    ''' Builds one formula row from the inputs in a single factory call, then adds the slab lines
    ''' for slab formulas. Numbers are read with Val, which takes the leading number and gives 0 for
    ''' blank or non-numeric text; for example, "1500" gives 1500 and "" gives 0.
    ''' </summary>
    Private Function SaveFormula(ByVal HeadID As Integer, ByVal formulaStartDate As Date, ByVal formulaEndDate As Date) As Boolean
        Dim factory As New PaymentHeadFactory
        ' Index 1 of the scope group is the specific-employees case, and ApplyToAll is stored as
        ' the opposite of this flag.
        Dim specific As Boolean = rGroupScopeOfFormula.SelectedIndex = 1
        ' Each scope lookup stores 0 when the formula applies to all employees, or when nothing
        ' (or a database null) is chosen. For example, a specific formula with only a department
        ' picked stores that department's ID and 0 for location, category, designation and grade.
        Dim scope As Func(Of Landevel.UI.XpLookUpComboBox, Integer) = Function(combo) If(specific AndAlso combo.EditValue IsNot Nothing AndAlso Not IsDBNull(combo.EditValue), CInt(combo.EditValue), 0)
        ' Radio group and round-off indexes are stored as bytes, so their item order is the stored
        ' code. The head base lists store comma-joined IDs, while the two basic type lists store
        ' the text of their checked items, because String.Join calls each item's ToString.
        factory.InsertPaymentHeadDetails(HeadID, chkBlockFormula.Checked, formulaStartDate, formulaEndDate, Not specific,
            scope(cmbLocation), scope(cmbCategory), scope(cmbDepartment), scope(cmbDesignation), scope(cmbGrade),
            CDec(Val(txtMinAmt.Text)), CDec(Val(txtMaxAmt.Text)), CByte(cmbRoundOff.SelectedIndex), chkAttendance.Checked,
            "", 0, 0, 0, 0, CByte(rGroupFormulaType.SelectedIndex), CDec(Val(txtFixAmt.Text)), chkFixPerDay.Checked, CDec(Val(txtPercent.Text)),
            GetMarkedListItem(listPercentOldAllow), False, "", "", GetMarkedListItem(listSlabOldAllow), CByte(rGroupSlabValue.SelectedIndex),
            String.Join(",", listPercentBasicType.CheckedItems.Cast(Of Object)()), String.Join(",", listSlabBasicTypeOld.CheckedItems.Cast(Of Object)()),
            CDec(Val(txtSlabElseAmt.Text)), False, 0, 0, 0, 0)
        ' The type index is compared with eFormulaType.Slab, the same mapping FillGrid uses to
        ' show the type name.
        If rGroupFormulaType.SelectedIndex = Enums.eFormulaType.Slab Then
            ' The slab lines go to the highest formula ID for this head, which is taken to be the
            ' row just inserted. New formulas for a head therefore need rising IDs.
            Dim formulaID As Integer = CInt(PayrollQuery.Scalar("SELECT MAX(ID) FROM PaymentHeadFormula WHERE PaymentHeadID = @P0", HeadID))
            For r As Integer = 1 To SlabGrid.RowCount
                ' A row with a blank Value is skipped even if From or To hold text. In a kept row
                ' a blank From or To is saved as 0; for example, From blank, To 10000 and Value 5
                ' save 0, 10000 and 5.
                If SlabGrid(r, SlabColumns.Value).Text.Trim() = "" Then Continue For
                factory.InsertPaymentHeadSlabDetails(formulaID, CDec(Val(SlabGrid(r, SlabColumns.StartAmount).Text)), CDec(Val(SlabGrid(r, SlabColumns.EndAmount).Text)), CDec(Val(SlabGrid(r, SlabColumns.Value).Text)))
            Next
        End If
        ' True comes back once the inserts have run. The only False results seen by SaveData come
        ' from its own head check.
        Return True
    End Function
    ''' <summary>
    ''' The items are DataRowView because FillAllowance binds these lists to query tables. For
    ''' example, checked heads with IDs 3 and 7 give "3,7", and no checked heads give an empty
    ''' string.
    ''' </summary>
    Private Function GetMarkedListItem(ByRef listListbox As Landevel.UI.XpCheckedListBox2, Optional ByVal HeadID As Integer = 0) As String
        ' The IDs of the checked heads, comma separated.
        Return String.Join(",", listListbox.CheckedItems.Cast(Of DataRowView)().Select(Function(r) CStr(r("ID"))))
    End Function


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

    ''' <summary>
    ''' The head list must be bound before FillGrid reads its selection. Both grids must get their
    ''' columns before DefaultValues clears slab cells and before FillGrid writes up to column 8.
    ''' </summary>
    Private Sub frmFormulaDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FillAllCombo()
        FillPaymentHeadCombo()
        FormatGrid()
        FormatSlabGrid()
        DefaultValues()
        FillGrid()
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

    Private Sub SlabGrid_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles SlabGrid.ValidateCell

    End Sub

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
    ''' Refreshes the formula list whenever the chosen head changes. FillPaymentHeadCombo detaches
    ''' this handler while it rebinds, so it does not fire during that rebinding.
    ''' </summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGrid()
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
    Private Sub subTotalSlabGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles subTotalSlabGrid.KeyDown
    End Sub
    Private Sub subTotalSlabGrid_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles subTotalSlabGrid.ValidateCell

    End Sub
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

    ''' <summary>
    ''' Cancel and new both just reset the inputs to defaults. Nothing is written, and the formula
    ''' list stays as it is.
    ''' </summary>
    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
        DefaultValues()
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        DefaultValues()
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    ''' <summary>
    ''' Save goes through SaveData, so when no head can be found the caller gets False and the
    ''' inputs are kept.
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        Return SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs


    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    ''' <summary>
    ''' Allowance and deduction instances report different window IDs, so each counts as its own
    ''' window. Any head type other than Allowance takes the deduction ID.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return If(payHeadType = Enums.ePaymentHeadType.Allowance, BELMEVEL.WID.Payroll.Others.PaymentHeadDetailsAllowance, BELMEVEL.WID.Payroll.Others.PaymentHeadDetailsDeductions)
    End Function

    ''' <summary>
    ''' Both head types share the same security ID, whichever one the form was built for.
    ''' </summary>
    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Payroll_PaymentHead
    End Function

#End Region

End Class
