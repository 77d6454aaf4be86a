Option Strict On
Option Explicit On

Partial Class frmFormulaDetails
#Region "Windows Form Designer generated code "
    Inherits MasterBaseNew
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents cmbUnits As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbDesignation As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbLocation As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbCategory As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbGrade As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbDepartment As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbCheckFail As Landevel.UI.XpComboBox2
    Public WithEvents cmbCheckPass As Landevel.UI.XpComboBox2
    Public WithEvents cmbCalcAttend As Landevel.UI.XpComboBox2
    Public WithEvents cmbRoundOff As Landevel.UI.XpComboBox2
    Public WithEvents lblLocation As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents listLeaves As Landevel.UI.XpCheckedListBox2
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblFalse As System.Windows.Forms.Label
    Public WithEvents lblTrue As System.Windows.Forms.Label
    Friend WithEvents chkAttendance As Landevel.UI.XpCheckBox2
    Friend WithEvents chkFixPerDay As Landevel.UI.XpCheckBox2
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents listPercentOldAllow As Landevel.UI.XpCheckedListBox2
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents framePeriodPercent As System.Windows.Forms.Panel
    Public WithEvents dtPercentFromDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents dtPercentEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents listPercentBasicType As Landevel.UI.XpCheckedListBox2
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlSlabPercentBased As System.Windows.Forms.Panel
    Friend WithEvents listSlabOldAllow As Landevel.UI.XpCheckedListBox2
    Friend WithEvents listSlabNewAllow As Landevel.UI.XpCheckedListBox2
    Friend WithEvents listSlabBasicTypeOld As Landevel.UI.XpCheckedListBox2
    Friend WithEvents listSlabBasicTypeNew As Landevel.UI.XpCheckedListBox2
    Friend WithEvents pnlSlabPeriod As System.Windows.Forms.Panel
    Friend WithEvents framePeriodSlab As System.Windows.Forms.Panel
    Friend WithEvents dtSlabStartDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents dtSlabEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblElse As System.Windows.Forms.Label
    Friend WithEvents lblSlab As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents SlabGrid As GridExtensions.DataEntryGrid

    Friend WithEvents chkBlockFormula As Landevel.UI.XpCheckBox2
    Private WithEvents txtAttendDays As Landevel.UI.XpTextBox2
    Private WithEvents txtFixAmt As Landevel.UI.XpTextBox2
    Private WithEvents txtPercent As Landevel.UI.XpTextBox2
    Private WithEvents txtSlabElseAmt As Landevel.UI.XpTextBox2
    Friend WithEvents pnlAttenddays As System.Windows.Forms.Panel
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Private WithEvents txtProducedUnits As Landevel.UI.XpTextBox2
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents chkProduction As Landevel.UI.XpCheckBox2
    Public WithEvents lblPerIf As System.Windows.Forms.Label
    Private WithEvents txtRateIf As Landevel.UI.XpTextBox2
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents lblPerElse As System.Windows.Forms.Label
    Private WithEvents txtRateElse As Landevel.UI.XpTextBox2
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents pnlPayHeadFormulaType As System.Windows.Forms.Panel
    Friend WithEvents pnlGrd As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel

    Friend WithEvents TabControlFormulaType As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPageGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPageFormulaType As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPageAttendanceBased As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPageProductionBased As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcSlab As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFixedAmount As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPercentage As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcPercentPeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcScopeOfFormula As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAttendanceBased As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcProductionBased As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rGroupSlabValue As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rGroupSlabPeriod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rGroupPercentPeriod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rGroupScopeOfFormula As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rGroupFormulaType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tblLayoutGeneral As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gcSetLimits As DevExpress.XtraEditors.GroupControl
    Private WithEvents txtMaxAmt As Landevel.UI.XpTextBox2
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Private WithEvents txtMinAmt As Landevel.UI.XpTextBox2
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gcFormulaPeriod As DevExpress.XtraEditors.GroupControl
    Public WithEvents dtFormulaStartDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents dtFormulaEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tblLayoutProduction As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblLayoutAttendance As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlFormulaType As System.Windows.Forms.Panel
    Friend WithEvents tblLayoutFormulaType As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grpGrid As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tblSpecific As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlLocation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCategory As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlDepartment As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PnlDesignation As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PnlGrade As DevExpress.XtraEditors.PanelControl
    Public WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gcOnSubTotal As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rgSubTotal As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents subTotalSlabGrid As GridExtensions.DataEntryGrid
    Private WithEvents txtSubTotalPercentage As Landevel.UI.XpTextBox2
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents gcSubTotalSlabBased As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSubTotalPercentage As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents rgSubTotalSlabValue As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtSubTotalSlabElseAmt As Landevel.UI.XpTextBox2
    Friend WithEvents chkSlabBasedCumulativeCalculation As Landevel.UI.XpCheckBox2
    Friend WithEvents chkSubTotalCumulativeCalculation As Landevel.UI.XpCheckBox2
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    ''' <summary>
    ''' The head's formulas (grd) over the tabs of the formula entered: its period, scope, limits and
    ''' rounding (general), its type with the fixed amount, percentage or slabs (formula type), and
    ''' whether it is paid for the days attended (attendance).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grpGrid = New DevExpress.XtraEditors.GroupControl With {.Name = "grpGrid", .Text = "Formulas", .Size = New System.Drawing.Size(640, 140)}
        Me.grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.grpGrid.Controls.Add(Me.grd)
        Me.TabControlFormulaType = New DevExpress.XtraTab.XtraTabControl With {.Name = "TabControlFormulaType", .Size = New System.Drawing.Size(640, 380)}
        Me.TabPageGeneral = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabPageGeneral", .Text = "General"}
        Me.TabControlFormulaType.TabPages.Add(Me.TabPageGeneral)
        Me.tblLayoutGeneral = DesignerRows.NewTable("tblLayoutGeneral", Me.TabPageGeneral)
        Me.TabPageFormulaType = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabPageFormulaType", .Text = "Formula Type"}
        Me.TabControlFormulaType.TabPages.Add(Me.TabPageFormulaType)
        Me.tblLayoutFormulaType = DesignerRows.NewTable("tblLayoutFormulaType", Me.TabPageFormulaType)
        Me.TabPageAttendanceBased = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabPageAttendanceBased", .Text = "Attendance"}
        Me.TabControlFormulaType.TabPages.Add(Me.TabPageAttendanceBased)
        Me.tblLayoutAttendance = DesignerRows.NewTable("tblLayoutAttendance", Me.TabPageAttendanceBased)
        Me.Label14 = New System.Windows.Forms.Label With {.Name = "Label14", .Text = "From"}
        Me.dtFormulaStartDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtFormulaStartDate"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label14, Me.dtFormulaStartDate)
        Me.Label15 = New System.Windows.Forms.Label With {.Name = "Label15", .Text = "To"}
        Me.dtFormulaEndDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtFormulaEndDate", .ShowCheckBox = True, .Checked = False}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label15, Me.dtFormulaEndDate)
        Me.Label16 = New System.Windows.Forms.Label With {.Name = "Label16", .Text = "Applies to"}
        Me.rGroupScopeOfFormula = New DevExpress.XtraEditors.RadioGroup With {.Name = "rGroupScopeOfFormula", .Size = New System.Drawing.Size(260, 24)}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label16, Me.rGroupScopeOfFormula)
        Me.rGroupScopeOfFormula.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All employees"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Specific employees")})
        Me.rGroupScopeOfFormula.SelectedIndex = 0
        Me.lblLocation = New System.Windows.Forms.Label With {.Name = "lblLocation", .Text = "Location"}
        Me.cmbLocation = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbLocation"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.lblLocation, Me.cmbLocation)
        Me.Label4 = New System.Windows.Forms.Label With {.Name = "Label4", .Text = "Category"}
        Me.cmbCategory = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbCategory"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label4, Me.cmbCategory)
        Me.Label5 = New System.Windows.Forms.Label With {.Name = "Label5", .Text = "Department"}
        Me.cmbDepartment = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbDepartment"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label5, Me.cmbDepartment)
        Me.Label19 = New System.Windows.Forms.Label With {.Name = "Label19", .Text = "Designation"}
        Me.cmbDesignation = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbDesignation"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label19, Me.cmbDesignation)
        Me.Label22 = New System.Windows.Forms.Label With {.Name = "Label22", .Text = "Grade"}
        Me.cmbGrade = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbGrade"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label22, Me.cmbGrade)
        Me.Label17 = New System.Windows.Forms.Label With {.Name = "Label17", .Text = "Minimum amount"}
        Me.txtMinAmt = New Landevel.UI.XpTextBox2 With {.Name = "txtMinAmt"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label17, Me.txtMinAmt)
        Me.Label18 = New System.Windows.Forms.Label With {.Name = "Label18", .Text = "Maximum amount"}
        Me.txtMaxAmt = New Landevel.UI.XpTextBox2 With {.Name = "txtMaxAmt"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label18, Me.txtMaxAmt)
        Me.Label2 = New System.Windows.Forms.Label With {.Name = "Label2", .Text = "Round off"}
        Me.cmbRoundOff = New Landevel.UI.XpComboBox2 With {.Name = "cmbRoundOff"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.Label2, Me.cmbRoundOff)
        Me.cmbRoundOff.Properties.Items.AddRange(New Object() {"None", "Nearest", "Upward", "Downward"})
        Me.cmbRoundOff.SelectedIndex = 0
        Me.chkBlockFormula = New Landevel.UI.XpCheckBox2 With {.Name = "chkBlockFormula", .Text = "Blocked"}
        DesignerRows.AddRow(Me.tblLayoutGeneral, Me.chkBlockFormula, Nothing)
        Me.Label3 = New System.Windows.Forms.Label With {.Name = "Label3", .Text = "Formula type"}
        Me.rGroupFormulaType = New DevExpress.XtraEditors.RadioGroup With {.Name = "rGroupFormulaType", .Size = New System.Drawing.Size(300, 24)}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label3, Me.rGroupFormulaType)
        Me.rGroupFormulaType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Flat amount"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Percentage"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Slab")})
        Me.rGroupFormulaType.SelectedIndex = 0
        Me.Label7 = New System.Windows.Forms.Label With {.Name = "Label7", .Text = "Fixed amount"}
        Me.txtFixAmt = New Landevel.UI.XpTextBox2 With {.Name = "txtFixAmt"}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label7, Me.txtFixAmt)
        Me.chkFixPerDay = New Landevel.UI.XpCheckBox2 With {.Name = "chkFixPerDay", .Text = "Fixed amount per day"}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.chkFixPerDay, Nothing)
        Me.Label6 = New System.Windows.Forms.Label With {.Name = "Label6", .Text = "Percentage"}
        Me.txtPercent = New Landevel.UI.XpTextBox2 With {.Name = "txtPercent"}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label6, Me.txtPercent)
        Me.Label11 = New System.Windows.Forms.Label With {.Name = "Label11", .Text = "Of heads"}
        Me.listPercentOldAllow = New Landevel.UI.XpCheckedListBox2 With {.Name = "listPercentOldAllow", .Height = 70}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label11, Me.listPercentOldAllow)
        Me.Label8 = New System.Windows.Forms.Label With {.Name = "Label8", .Text = "Of basic"}
        Me.listPercentBasicType = New Landevel.UI.XpCheckedListBox2 With {.Name = "listPercentBasicType", .Height = 40}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label8, Me.listPercentBasicType)
        Me.listPercentBasicType.Items.AddRange(New Object() {"Basic"})
        Me.lblSlab = New System.Windows.Forms.Label With {.Name = "lblSlab", .Text = "Slab on heads"}
        Me.listSlabOldAllow = New Landevel.UI.XpCheckedListBox2 With {.Name = "listSlabOldAllow", .Height = 70}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.lblSlab, Me.listSlabOldAllow)
        Me.Label12 = New System.Windows.Forms.Label With {.Name = "Label12", .Text = "Slab on basic"}
        Me.listSlabBasicTypeOld = New Landevel.UI.XpCheckedListBox2 With {.Name = "listSlabBasicTypeOld", .Height = 40}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label12, Me.listSlabBasicTypeOld)
        Me.listSlabBasicTypeOld.Items.AddRange(New Object() {"Basic"})
        Me.Label13 = New System.Windows.Forms.Label With {.Name = "Label13", .Text = "Slab value"}
        Me.rGroupSlabValue = New DevExpress.XtraEditors.RadioGroup With {.Name = "rGroupSlabValue", .Size = New System.Drawing.Size(260, 24)}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label13, Me.rGroupSlabValue)
        Me.rGroupSlabValue.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Amount"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Percentage")})
        Me.rGroupSlabValue.SelectedIndex = 0
        Me.Label1 = New System.Windows.Forms.Label With {.Name = "Label1", .Text = "Slabs"}
        Me.SlabGrid = New GridExtensions.DataEntryGrid With {.Name = "SlabGrid", .Size = New System.Drawing.Size(330, 120)}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.Label1, Me.SlabGrid)
        Me.lblElse = New System.Windows.Forms.Label With {.Name = "lblElse", .Text = "Else amount"}
        Me.txtSlabElseAmt = New Landevel.UI.XpTextBox2 With {.Name = "txtSlabElseAmt"}
        DesignerRows.AddRow(Me.tblLayoutFormulaType, Me.lblElse, Me.txtSlabElseAmt)
        Me.chkAttendance = New Landevel.UI.XpCheckBox2 With {.Name = "chkAttendance", .Text = "Paid for the days attended", .AutoSize = True}
        DesignerRows.AddRow(Me.tblLayoutAttendance, Me.chkAttendance, Nothing)
        Me.pnlMasterName.Visible = True
        Me.txtName.Visible = False
        Me.Controls.Add(Me.grpGrid)
        Me.Controls.Add(Me.TabControlFormulaType)
        Me.Name = "frmFormulaDetails"
    End Sub
    Private WithEvents txtDummy1 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy2 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy3 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy4 As Landevel.UI.XpTextBox
#End Region
End Class
