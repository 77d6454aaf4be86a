<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeMaster
    Inherits MasterBaseNew

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        '
        'Bar1
        '
        Me.Bar1.BarName = "Bar1"
        Me.Bar1.Text = "Bar1"
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "PF No."
        Me.Controls.Add(Me.Label16)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    End Sub

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblLocation As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblDept As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblDesig As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblGrade As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label21 As DevExpress.XtraEditors.LabelControl
    Public WithEvents Label22 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtBirthDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents cmbMaritalStatus As Landevel.UI.XpComboBox2
    Public WithEvents cmbWorkStatus As Landevel.UI.XpComboBox2
    Public WithEvents cmbLocation As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbDept As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbGrade As Landevel.UI.XpLookUpComboBox
    Private WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbPayMode As Landevel.UI.XpComboBox2
    Public WithEvents txtPanNo As Landevel.UI.XpTextBox2
    Private WithEvents txtPTaxNo As Landevel.UI.XpTextBox2
    Public WithEvents txtEsicNo As Landevel.UI.XpTextBox2
    Public WithEvents txtPfNo As Landevel.UI.XpTextBox2
    Private WithEvents txtFirst As Landevel.UI.XpTextBoxFilter2
    Private WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtJoiningDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents classGrid As GridExtensions.DataEntryGrid
    Private WithEvents lblPayment As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbPayment As Landevel.UI.XpComboBox2
    Friend WithEvents cmbWOName As Landevel.UI.XpLookUpComboBox
    Private WithEvents lblWOName As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbGender As Landevel.UI.XpComboBox2
    Public WithEvents cmbDesignation As Landevel.UI.XpLookUpComboBox
    Public WithEvents dtRetireDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents dtConfirmDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtChildren As Landevel.UI.XpTextBox2
    Public WithEvents txtPhone As Landevel.UI.XpTextBox2
    Public WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Private WithEvents chkConfirm As Landevel.UI.XpCheckBox2
    Private WithEvents lblLeftDate As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtLeftDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents lblRetireDate As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtAccountNo As Landevel.UI.XpTextBox2
    Private WithEvents txtBranch As Landevel.UI.XpTextBox2
    Private WithEvents txtBankName As Landevel.UI.XpTextBox2
    Private WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtPAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabGeneralInfo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabClassInfo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPersonalInfo As DevExpress.XtraTab.XtraTabPage
    Private WithEvents TxtEmpNo As Landevel.UI.XpTextBox2
    Private WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtEmailID As Landevel.UI.XpTextBox2
    Private WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbBloodGroup As Landevel.UI.XpComboBox2
    Private WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtVisaNumber As Landevel.UI.XpTextBox2
    Private WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtCountryOfIssue As Landevel.UI.XpTextBox2
    Private WithEvents TxtPassPortNumber As Landevel.UI.XpTextBox2
    Friend WithEvents dtContractEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents dtContractStartDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtVisaExpiryDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtPassportExpiryDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtWorkPermitNumber As Landevel.UI.XpTextBox2
    Friend WithEvents PictureEdit1 As DORLEVIA.ButtonOfficeXP2
    Private WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbCategory As Landevel.UI.XpLookUpComboBox
    Friend WithEvents ctxtMnPhoto As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnLoadPhoto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDelete As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>The bar of the record's commands (save, delete, navigation) the master mapping is given.</summary>
    Friend Bar1 As DevExpress.XtraBars.Bar
    ''' <summary>The label of the PF number input (txtPfNo).</summary>
    Private WithEvents Label16 As DevExpress.XtraEditors.LabelControl
End Class
