<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSequence
    Inherits BELMEVEL.MasterBaseNew

    'Component overrides dispose to clean up component list.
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblSequenceNumber As System.Windows.Forms.Label
    Private WithEvents txtSequenceNumber As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboWorkCenter As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblWorkCenter As System.Windows.Forms.Label
    Private WithEvents lblNoOfMachines As System.Windows.Forms.Label
    Private WithEvents lblMachineTime As System.Windows.Forms.Label
    Private WithEvents lblMachine As System.Windows.Forms.Label
    Private WithEvents lblQueueTime As System.Windows.Forms.Label
    Private WithEvents lblMoveTime As System.Windows.Forms.Label
    Private WithEvents lblCycleTime As System.Windows.Forms.Label
    Private WithEvents lblPercentNextStart As System.Windows.Forms.Label
    Private WithEvents lblQuantityNextStart As System.Windows.Forms.Label
    Private WithEvents lblConcurrentSequence As System.Windows.Forms.Label
    Private WithEvents lblNextRunSequence As System.Windows.Forms.Label
    Private WithEvents txtQuantityNextStart As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtPercentNextStart As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtCycleTime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtMoveTime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtQueueTime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtMachineTime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtNoOfMachines As Landevel.UI.XpTextBoxFilter
    Friend WithEvents cboMachine As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboSequence As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboNextRunSequence As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSequenceNumber = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblWorkCenter = New System.Windows.Forms.Label()
        Me.lblMachine = New System.Windows.Forms.Label()
        Me.lblNoOfMachines = New System.Windows.Forms.Label()
        Me.lblMachineTime = New System.Windows.Forms.Label()
        Me.lblQueueTime = New System.Windows.Forms.Label()
        Me.lblMoveTime = New System.Windows.Forms.Label()
        Me.lblCycleTime = New System.Windows.Forms.Label()
        Me.lblPercentNextStart = New System.Windows.Forms.Label()
        Me.lblQuantityNextStart = New System.Windows.Forms.Label()
        Me.lblConcurrentSequence = New System.Windows.Forms.Label()
        Me.lblNextRunSequence = New System.Windows.Forms.Label()
        Me.txtSequenceNumber = New Landevel.UI.XpTextBoxFilter()
        Me.txtDescription = New Landevel.UI.XpTextBoxFilter()
        Me.cboWorkCenter = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboMachine = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtNoOfMachines = New Landevel.UI.XpTextBoxFilter()
        Me.txtMachineTime = New Landevel.UI.XpTextBoxFilter()
        Me.txtQueueTime = New Landevel.UI.XpTextBoxFilter()
        Me.txtMoveTime = New Landevel.UI.XpTextBoxFilter()
        Me.txtCycleTime = New Landevel.UI.XpTextBoxFilter()
        Me.txtPercentNextStart = New Landevel.UI.XpTextBoxFilter()
        Me.txtQuantityNextStart = New Landevel.UI.XpTextBoxFilter()
        Me.cboSequence = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboNextRunSequence = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblSequenceNumber
        '
        Me.lblSequenceNumber.AutoSize = True
        Me.lblSequenceNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSequenceNumber.Name = "lblSequenceNumber"
        Me.lblSequenceNumber.Text = "Sequence Number"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Text = "Description"
        '
        'lblWorkCenter
        '
        Me.lblWorkCenter.AutoSize = True
        Me.lblWorkCenter.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWorkCenter.Name = "lblWorkCenter"
        Me.lblWorkCenter.Text = "Work Center"
        '
        'lblMachine
        '
        Me.lblMachine.AutoSize = True
        Me.lblMachine.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMachine.Name = "lblMachine"
        Me.lblMachine.Text = "Machine"
        '
        'lblNoOfMachines
        '
        Me.lblNoOfMachines.AutoSize = True
        Me.lblNoOfMachines.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNoOfMachines.Name = "lblNoOfMachines"
        Me.lblNoOfMachines.Text = "No. of Machines"
        '
        'lblMachineTime
        '
        Me.lblMachineTime.AutoSize = True
        Me.lblMachineTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMachineTime.Name = "lblMachineTime"
        Me.lblMachineTime.Text = "Machine Time"
        '
        'lblQueueTime
        '
        Me.lblQueueTime.AutoSize = True
        Me.lblQueueTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblQueueTime.Name = "lblQueueTime"
        Me.lblQueueTime.Text = "Queue Time"
        '
        'lblMoveTime
        '
        Me.lblMoveTime.AutoSize = True
        Me.lblMoveTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMoveTime.Name = "lblMoveTime"
        Me.lblMoveTime.Text = "Move Time"
        '
        'lblCycleTime
        '
        Me.lblCycleTime.AutoSize = True
        Me.lblCycleTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCycleTime.Name = "lblCycleTime"
        Me.lblCycleTime.Text = "Cycle Time"
        '
        'lblPercentNextStart
        '
        Me.lblPercentNextStart.AutoSize = True
        Me.lblPercentNextStart.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPercentNextStart.Name = "lblPercentNextStart"
        Me.lblPercentNextStart.Text = "Percent Next Start"
        '
        'lblQuantityNextStart
        '
        Me.lblQuantityNextStart.AutoSize = True
        Me.lblQuantityNextStart.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblQuantityNextStart.Name = "lblQuantityNextStart"
        Me.lblQuantityNextStart.Text = "Quantity Next Start"
        '
        'lblConcurrentSequence
        '
        Me.lblConcurrentSequence.AutoSize = True
        Me.lblConcurrentSequence.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblConcurrentSequence.Name = "lblConcurrentSequence"
        Me.lblConcurrentSequence.Text = "Concurrent Sequence"
        '
        'lblNextRunSequence
        '
        Me.lblNextRunSequence.AutoSize = True
        Me.lblNextRunSequence.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNextRunSequence.Name = "lblNextRunSequence"
        Me.lblNextRunSequence.Text = "Next Run Sequence"
        '
        'inputs
        '
        Me.txtSequenceNumber.Name = "txtSequenceNumber"
        Me.txtSequenceNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboWorkCenter.Name = "cboWorkCenter"
        Me.cboWorkCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMachine.Name = "cboMachine"
        Me.cboMachine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoOfMachines.Name = "txtNoOfMachines"
        Me.txtNoOfMachines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMachineTime.Name = "txtMachineTime"
        Me.txtMachineTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQueueTime.Name = "txtQueueTime"
        Me.txtQueueTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMoveTime.Name = "txtMoveTime"
        Me.txtMoveTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCycleTime.Name = "txtCycleTime"
        Me.txtCycleTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPercentNextStart.Name = "txtPercentNextStart"
        Me.txtPercentNextStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuantityNextStart.Name = "txtQuantityNextStart"
        Me.txtQuantityNextStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSequence.Name = "cboSequence"
        Me.cboSequence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboNextRunSequence.Name = "cboNextRunSequence"
        Me.cboNextRunSequence.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.Controls.Add(Me.lblSequenceNumber, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSequenceNumber, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWorkCenter, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboWorkCenter, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMachine, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cboMachine, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNoOfMachines, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNoOfMachines, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMachineTime, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMachineTime, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblQueueTime, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtQueueTime, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMoveTime, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMoveTime, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCycleTime, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCycleTime, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPercentNextStart, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPercentNextStart, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lblQuantityNextStart, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtQuantityNextStart, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lblConcurrentSequence, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSequence, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNextRunSequence, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.cboNextRunSequence, 1, 12)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Name = "Panel2"
        '
        'frmSequence
        '
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmSequence"
        Me.Text = "Sequence"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
