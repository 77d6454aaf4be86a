Partial Class frmLCMaster
#Region "Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlContainer = New System.Windows.Forms.Panel
        Me.pnlName = New System.Windows.Forms.Panel
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBoxFilter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbUnder = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Frame_Revenue = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New BELMEVEL.UI.Controls.MyTableLayoutPanel
        Me.chkIndentInformation = New Landevel.UI.XpCheckBox
        Me.chkTransactionDetails = New Landevel.UI.XpCheckBox
        Me.chkMaterialReceivingDetails = New Landevel.UI.XpCheckBox
        Me.chkCostingDetails = New Landevel.UI.XpCheckBox
        Me.Frame_grd = New System.Windows.Forms.Panel
        Me.lblAlias = New System.Windows.Forms.Label
        Me.grdAlias = New BELMEVEL.Masters.AliasGridView
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlName
        '
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name"
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(300, 21)
        Me.txtName.TabIndex = 0
        Me.pnlName.Name = "pnlName"
        Me.pnlName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlName.Controls.Add(Me.lblName)
        Me.pnlName.Controls.Add(Me.txtName)
        '
        'Panel1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Under"
        Me.cmbUnder.Name = "cmbUnder"
        Me.cmbUnder.Size = New System.Drawing.Size(300, 21)
        Me.cmbUnder.TabIndex = 1
        Me.Panel1.Name = "Panel1"
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbUnder)
        '
        'Frame_Revenue
        '
        Me.chkIndentInformation.Name = "chkIndentInformation"
        Me.chkIndentInformation.Text = "Maintain Indent Information"
        Me.chkIndentInformation.AutoSize = True
        Me.chkIndentInformation.TabIndex = 2
        Me.chkTransactionDetails.Name = "chkTransactionDetails"
        Me.chkTransactionDetails.Text = "Maintain LC Transaction Details"
        Me.chkTransactionDetails.AutoSize = True
        Me.chkTransactionDetails.TabIndex = 3
        Me.chkMaterialReceivingDetails.Name = "chkMaterialReceivingDetails"
        Me.chkMaterialReceivingDetails.Text = "Maintain Material Receiving Details"
        Me.chkMaterialReceivingDetails.AutoSize = True
        Me.chkMaterialReceivingDetails.TabIndex = 4
        Me.chkCostingDetails.Name = "chkCostingDetails"
        Me.chkCostingDetails.Text = "Maintain Costing Details"
        Me.chkCostingDetails.AutoSize = True
        Me.chkCostingDetails.TabIndex = 5
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Controls.Add(Me.chkIndentInformation, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTransactionDetails, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMaterialReceivingDetails, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCostingDetails, 0, 3)
        Me.Frame_Revenue.Name = "Frame_Revenue"
        Me.Frame_Revenue.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Frame_Revenue.Controls.Add(Me.TableLayoutPanel1)
        '
        'Frame_grd
        '
        Me.lblAlias.Name = "lblAlias"
        Me.lblAlias.Text = "Alias"
        Me.grdAlias.Name = "grdAlias"
        Me.grdAlias.Size = New System.Drawing.Size(300, 80)
        Me.grdAlias.TabIndex = 6
        Me.Frame_grd.Name = "Frame_grd"
        Me.Frame_grd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Frame_grd.Controls.Add(Me.lblAlias)
        Me.Frame_grd.Controls.Add(Me.grdAlias)
        '
        'pnlContainer
        '
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlContainer.Controls.Add(Me.pnlName)
        Me.pnlContainer.Controls.Add(Me.Panel1)
        Me.pnlContainer.Controls.Add(Me.Frame_Revenue)
        Me.pnlContainer.Controls.Add(Me.Frame_grd)
        '
        'frmLCMaster
        '
        Me.Controls.Add(Me.pnlContainer)
        Me.Name = "frmLCMaster"
        Me.Text = "LC Master"
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents lblAlias As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Private WithEvents chkTransactionDetails As Landevel.UI.XpCheckBox
    Private WithEvents chkIndentInformation As Landevel.UI.XpCheckBox
    Friend WithEvents grdAlias As BELMEVEL.Masters.AliasGridView
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Private WithEvents Frame_grd As System.Windows.Forms.Panel
    Private WithEvents Frame_Revenue As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUnder As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents chkMaterialReceivingDetails As Landevel.UI.XpCheckBox
    Private WithEvents chkCostingDetails As Landevel.UI.XpCheckBox
    Friend WithEvents TableLayoutPanel1 As BELMEVEL.UI.Controls.MyTableLayoutPanel
#End Region
End Class
