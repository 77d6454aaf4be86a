Namespace UI.Wizard
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> 
Partial Class frmPage4
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New Landevel.UI.XpCheckBox2
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxCodeNo = New Landevel.UI.XpTextBox2
        Me.TextBoxDivision = New Landevel.UI.XpTextBox2
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TextBoxCommissionerate = New Landevel.UI.XpTextBox2
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxDivisionName = New Landevel.UI.XpTextBox2
        Me.AutoLabel3 = New System.Windows.Forms.Label
        Me.TextBoxRangeName = New Landevel.UI.XpTextBox2
        Me.AutoLabel2 = New System.Windows.Forms.Label
        Me.TextBoxRangeAddress = New Landevel.UI.XpTextBox2
        Me.TextBoxRange = New Landevel.UI.XpTextBox2
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBoxCommissionerateCode = New Landevel.UI.XpTextBox2
        Me.TextBoxCRegNo = New Landevel.UI.XpTextBox2
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxBranchState = New Landevel.UI.XpTextBox2
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxBranch = New Landevel.UI.XpTextBox2
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxBranchCode = New Landevel.UI.XpTextBox2
        Me.TextBoxBankName = New Landevel.UI.XpTextBox2
        Me.Label2 = New System.Windows.Forms.Label
        Me.TLPManufacturing = New System.Windows.Forms.TableLayoutPanel
        Me.TextBoxPLANo = New Landevel.UI.XpTextBox2
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBoxExciseApplLimit = New Landevel.UI.XpTextBox2
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxSignInitials = New Landevel.UI.XpTextBox2
        Me.TextBoxAuthorisedSign = New Landevel.UI.XpTextBox2
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox2 = New Landevel.UI.XpCheckBox2
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxCommissionerateAddress = New Landevel.UI.XpTextBox2
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBoxDivisionAddress = New Landevel.UI.XpTextBox2
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Name = "GroupBox1"
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        '
        'TextBoxCodeNo
        '
        Me.TextBoxCodeNo.Name = "TextBoxCodeNo"
        '
        'TextBoxDivision
        '
        Me.TextBoxDivision.Name = "TextBoxDivision"
        '
        'PanelControl1
        '
        Me.PanelControl1.Name = "PanelControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Name = "LabelControl1"
        '
        'TextBoxCommissionerate
        '
        Me.TextBoxCommissionerate.Name = "TextBoxCommissionerate"
        '
        'GroupBox2
        '
        Me.GroupBox2.Name = "GroupBox2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Name = "GroupBox3"
        '
        'TextBoxDivisionName
        '
        Me.TextBoxDivisionName.Name = "TextBoxDivisionName"
        '
        'AutoLabel3
        '
        Me.AutoLabel3.Name = "AutoLabel3"
        '
        'TextBoxRangeName
        '
        Me.TextBoxRangeName.Name = "TextBoxRangeName"
        '
        'AutoLabel2
        '
        Me.AutoLabel2.Name = "AutoLabel2"
        '
        'TextBoxRangeAddress
        '
        Me.TextBoxRangeAddress.Name = "TextBoxRangeAddress"
        '
        'TextBoxRange
        '
        Me.TextBoxRange.Name = "TextBoxRange"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'TextBoxCommissionerateCode
        '
        Me.TextBoxCommissionerateCode.Name = "TextBoxCommissionerateCode"
        '
        'TextBoxCRegNo
        '
        Me.TextBoxCRegNo.Name = "TextBoxCRegNo"
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        '
        'TextBoxBranchState
        '
        Me.TextBoxBranchState.Name = "TextBoxBranchState"
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        '
        'TextBoxBranch
        '
        Me.TextBoxBranch.Name = "TextBoxBranch"
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        '
        'TextBoxBranchCode
        '
        Me.TextBoxBranchCode.Name = "TextBoxBranchCode"
        '
        'TextBoxBankName
        '
        Me.TextBoxBankName.Name = "TextBoxBankName"
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        '
        'TLPManufacturing
        '
        Me.TLPManufacturing.Name = "TLPManufacturing"
        '
        'TextBoxPLANo
        '
        Me.TextBoxPLANo.Name = "TextBoxPLANo"
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        '
        'TextBoxExciseApplLimit
        '
        Me.TextBoxExciseApplLimit.Name = "TextBoxExciseApplLimit"
        '
        'Label17
        '
        Me.Label17.Name = "Label17"
        '
        'TextBoxSignInitials
        '
        Me.TextBoxSignInitials.Name = "TextBoxSignInitials"
        '
        'TextBoxAuthorisedSign
        '
        Me.TextBoxAuthorisedSign.Name = "TextBoxAuthorisedSign"
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        '
        'CheckBox2
        '
        Me.CheckBox2.Name = "CheckBox2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Name = "GroupBox4"
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        '
        'TextBoxCommissionerateAddress
        '
        Me.TextBoxCommissionerateAddress.Name = "TextBoxCommissionerateAddress"
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        '
        'Label18
        '
        Me.Label18.Name = "Label18"
        '
        'TextBoxDivisionAddress
        '
        Me.TextBoxDivisionAddress.Name = "TextBoxDivisionAddress"
        '
        ' The designer kept no layout: the excise registration details (CheckBox1) and the
        ' excise manufacturing details (CheckBox2), each box after its label, two a row.
        Me.CheckBox1.Text = "Excise registration"
        Me.CheckBox1.SetBounds(8, 8, 300, 20)
        Me.Label4.Text = "Code No.:" : Me.Label5.Text = "C. Reg. No.:" : Me.Label6.Text = "Range:" : Me.Label7.Text = "Range name:"
        Me.AutoLabel2.Text = "Range address:" : Me.Label10.Text = "Division:" : Me.AutoLabel3.Text = "Division name:" : Me.Label18.Text = "Division address:"
        Me.Label3.Text = "Commissionerate:" : Me.Label11.Text = "Commissionerate code:" : Me.Label14.Text = "Commissionerate address:" : Me.Label8.Text = "Bank name:"
        Me.Label2.Text = "Branch:" : Me.Label15.Text = "Branch code:" : Me.Label1.Text = "Branch state:"
        Me.TableLayoutPanel1.SetBounds(8, 32, 600, 270)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.Enabled = False
        Me.TableLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.TextBoxCodeNo, Me.Label5, Me.TextBoxCRegNo, _
            Me.Label6, Me.TextBoxRange, Me.Label7, Me.TextBoxRangeName, Me.AutoLabel2, Me.TextBoxRangeAddress, Me.Label10, Me.TextBoxDivision, _
            Me.AutoLabel3, Me.TextBoxDivisionName, Me.Label18, Me.TextBoxDivisionAddress, Me.Label3, Me.TextBoxCommissionerate, _
            Me.Label11, Me.TextBoxCommissionerateCode, Me.Label14, Me.TextBoxCommissionerateAddress, Me.Label8, Me.TextBoxBankName, _
            Me.Label2, Me.TextBoxBranch, Me.Label15, Me.TextBoxBranchCode, Me.Label1, Me.TextBoxBranchState})
        Me.CheckBox2.Text = "Excise manufacturing"
        Me.CheckBox2.SetBounds(8, 310, 300, 20)
        Me.Label16.Text = "PLA No.:" : Me.Label17.Text = "Excise applicable limit:" : Me.Label12.Text = "Authorised signatory:" : Me.Label13.Text = "Signatory's initials:"
        Me.TLPManufacturing.SetBounds(8, 334, 600, 60)
        Me.TLPManufacturing.ColumnCount = 4
        Me.TLPManufacturing.Enabled = False
        Me.TLPManufacturing.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label16, Me.TextBoxPLANo, Me.Label17, Me.TextBoxExciseApplLimit, _
            Me.Label12, Me.TextBoxAuthorisedSign, Me.Label13, Me.TextBoxSignInitials})
        For Each c As System.Windows.Forms.Control In Me.TableLayoutPanel1.Controls.Cast(Of System.Windows.Forms.Control)().Concat(Me.TLPManufacturing.Controls.Cast(Of System.Windows.Forms.Control)())
            If TypeOf c Is System.Windows.Forms.Label Then c.AutoSize = True Else c.Width = 130
        Next
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.TableLayoutPanel1, Me.CheckBox2, Me.TLPManufacturing})
        '
        'frmPage4
        '
        Me.Name = "frmPage4"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As Landevel.UI.XpCheckBox2
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodeNo As Landevel.UI.XpTextBox2
    Friend WithEvents TextBoxDivision As Landevel.UI.XpTextBox2
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBoxCommissionerate As Landevel.UI.XpTextBox2
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxDivisionName As Landevel.UI.XpTextBox2
    Friend WithEvents AutoLabel3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRangeName As Landevel.UI.XpTextBox2
    Friend WithEvents AutoLabel2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRangeAddress As Landevel.UI.XpTextBox2
    Friend WithEvents TextBoxRange As Landevel.UI.XpTextBox2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBoxCommissionerateCode As Landevel.UI.XpTextBox2
    Friend WithEvents TextBoxCRegNo As Landevel.UI.XpTextBox2
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBranchState As Landevel.UI.XpTextBox2
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBranch As Landevel.UI.XpTextBox2
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBranchCode As Landevel.UI.XpTextBox2
    Friend WithEvents TextBoxBankName As Landevel.UI.XpTextBox2
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TLPManufacturing As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBoxPLANo As Landevel.UI.XpTextBox2
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxExciseApplLimit As Landevel.UI.XpTextBox2
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSignInitials As Landevel.UI.XpTextBox2
    Friend WithEvents TextBoxAuthorisedSign As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As Landevel.UI.XpCheckBox2
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCommissionerateAddress As Landevel.UI.XpTextBox2
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDivisionAddress As Landevel.UI.XpTextBox2
End Class
End Namespace
