<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpLoan
    Inherits MasterBaseNew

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

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmbLoan = New Landevel.UI.XpLookUpComboBox()
        Me.CmbEmp = New Landevel.UI.XpLookUpComboBox()
        Me.LblExEmp = New System.Windows.Forms.Label()
        Me.LblExLoan = New System.Windows.Forms.Label()
        Me.TxtLoanAmt = New Landevel.UI.XpTextBox2()
        Me.LblLoanAmt = New System.Windows.Forms.Label()
        Me.TxtInstallNo = New Landevel.UI.XpTextBox2()
        Me.LblInstNo = New System.Windows.Forms.Label()
        Me.TxtIntRate = New Landevel.UI.XpTextBox2()
        Me.LblIntRate = New System.Windows.Forms.Label()
        Me.dtApplyDate = New Landevel.UI.XpDateTimePicker2()
        Me.dtSanctionDate = New Landevel.UI.XpDateTimePicker2()
        Me.LblSanctionDate = New System.Windows.Forms.Label()
        Me.LblApplyDate = New System.Windows.Forms.Label()
        Me.TxtCFAmt = New Landevel.UI.XpTextBox2()
        Me.LblMaxCF = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.components = New System.ComponentModel.Container()
        Me.CmbUnderType = New TreeComboBox()
        Me.CmbUnderName = New System.Windows.Forms.ComboBox()
        Me.TvwMain = New Landevel.UI.XpTreeView()
        Me.errPayroll = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmbLoan
        '
        Me.CmbLoan.Name = "CmbLoan"
        '
        'CmbEmp
        '
        Me.CmbEmp.Name = "CmbEmp"
        '
        'LblExEmp
        '
        Me.LblExEmp.Name = "LblExEmp"
        Me.LblExEmp.AutoSize = True
        Me.LblExEmp.Text = "Employee"
        '
        'LblExLoan
        '
        Me.LblExLoan.Name = "LblExLoan"
        Me.LblExLoan.AutoSize = True
        Me.LblExLoan.Text = "Loan"
        '
        'TxtLoanAmt
        '
        Me.TxtLoanAmt.Name = "TxtLoanAmt"
        '
        'LblLoanAmt
        '
        Me.LblLoanAmt.Name = "LblLoanAmt"
        Me.LblLoanAmt.AutoSize = True
        Me.LblLoanAmt.Text = "Loan Amount"
        '
        'TxtInstallNo
        '
        Me.TxtInstallNo.Name = "TxtInstallNo"
        '
        'LblInstNo
        '
        Me.LblInstNo.Name = "LblInstNo"
        Me.LblInstNo.AutoSize = True
        Me.LblInstNo.Text = "No. of Installments"
        '
        'TxtIntRate
        '
        Me.TxtIntRate.Name = "TxtIntRate"
        '
        'LblIntRate
        '
        Me.LblIntRate.Name = "LblIntRate"
        Me.LblIntRate.AutoSize = True
        Me.LblIntRate.Text = "Interest Rate (%)"
        '
        'dtApplyDate
        '
        Me.dtApplyDate.Name = "dtApplyDate"
        '
        'dtSanctionDate
        '
        Me.dtSanctionDate.Name = "dtSanctionDate"
        '
        'LblSanctionDate
        '
        Me.LblSanctionDate.Name = "LblSanctionDate"
        Me.LblSanctionDate.AutoSize = True
        Me.LblSanctionDate.Text = "Sanction Date"
        '
        'LblApplyDate
        '
        Me.LblApplyDate.Name = "LblApplyDate"
        Me.LblApplyDate.AutoSize = True
        Me.LblApplyDate.Text = "Application Date"
        '
        'TxtCFAmt
        '
        Me.TxtCFAmt.Name = "TxtCFAmt"
        '
        'LblMaxCF
        '
        Me.LblMaxCF.Name = "LblMaxCF"
        Me.LblMaxCF.AutoSize = True
        Me.LblMaxCF.Text = "Max. Carry Forward"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.LblExEmp)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbEmp)
        Me.TableLayoutPanel1.Controls.Add(Me.LblExLoan)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLoan)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLoanAmt)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLoanAmt)
        Me.TableLayoutPanel1.Controls.Add(Me.LblInstNo)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtInstallNo)
        Me.TableLayoutPanel1.Controls.Add(Me.LblIntRate)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtIntRate)
        Me.TableLayoutPanel1.Controls.Add(Me.LblApplyDate)
        Me.TableLayoutPanel1.Controls.Add(Me.dtApplyDate)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSanctionDate)
        Me.TableLayoutPanel1.Controls.Add(Me.dtSanctionDate)
        Me.TableLayoutPanel1.Controls.Add(Me.LblMaxCF)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCFAmt)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelMain.Controls.Add(Me.CmbUnderType)
        Me.PanelMain.Controls.Add(Me.CmbUnderName)
        Me.PanelMain.Controls.Add(Me.TvwMain)
        '
        'CmbUnderType
        '
        Me.CmbUnderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUnderType.Name = "CmbUnderType"
        '
        'CmbUnderName
        '
        Me.CmbUnderName.Name = "CmbUnderName"
        '
        'TvwMain
        '
        Me.TvwMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TvwMain.HideSelection = False
        Me.TvwMain.Name = "TvwMain"
        '
        'errPayroll
        '
        Me.errPayroll.ContainerControl = Me
        Me.PanelMain.Name = "PanelMain"
        '
        'frmEmpLoan
        '
        Me.Controls.Add(Me.PanelMain)
        Me.Name = "frmEmpLoan"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CmbLoan As Landevel.UI.XpLookUpComboBox
    Friend WithEvents CmbEmp As Landevel.UI.XpLookUpComboBox
    Friend WithEvents LblExEmp As System.Windows.Forms.Label
    Friend WithEvents LblExLoan As System.Windows.Forms.Label
    Friend WithEvents TxtLoanAmt As Landevel.UI.XpTextBox2
    Friend WithEvents LblLoanAmt As System.Windows.Forms.Label
    Friend WithEvents TxtInstallNo As Landevel.UI.XpTextBox2
    Friend WithEvents LblInstNo As System.Windows.Forms.Label
    Friend WithEvents TxtIntRate As Landevel.UI.XpTextBox2
    Friend WithEvents LblIntRate As System.Windows.Forms.Label
    Public WithEvents dtApplyDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents dtSanctionDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents LblSanctionDate As System.Windows.Forms.Label
    Friend WithEvents LblApplyDate As System.Windows.Forms.Label
    Friend WithEvents TxtCFAmt As Landevel.UI.XpTextBox2
    Friend WithEvents LblMaxCF As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    ''' <summary>The "under" type (group or member), the name it is placed under, the tree of loans, and the error marks of the inputs.</summary>
    Friend WithEvents CmbUnderType As TreeComboBox
    Friend WithEvents CmbUnderName As System.Windows.Forms.ComboBox
    Friend WithEvents TvwMain As Landevel.UI.XpTreeView
    Friend WithEvents errPayroll As System.Windows.Forms.ErrorProvider
End Class
