Option Strict On
Option Explicit On

Partial Class frmFormulaDetails
#Region "Windows Form Designer generated code "
    Inherits MasterBaseNew
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Private WithEvents txtDummy1 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy2 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy3 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy4 As Landevel.UI.XpTextBox
#End Region
End Class
