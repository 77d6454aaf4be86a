Imports BELMEVEL.MultiDataGridExtension

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkCenter
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grd As GridExtensions.DataEntryGrid
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grd = New GridExtensions.DataEntryGrid
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkCenter))
        Me.txtDescription = New Landevel.UI.XpTextBoxFilter
        Me.txtWorkCenter = New Landevel.UI.XpTextBoxFilter
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.txtStartTime = New Landevel.UI.XpTextBoxFilter
        Me.txtHrsPerShift = New Landevel.UI.XpTextBoxFilter
        Me.txtNumberOfShifts = New Landevel.UI.XpTextBoxFilter
        Me.lblNumberOfShifts = New System.Windows.Forms.Label
        Me.lblHrsPerShift = New System.Windows.Forms.Label
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.txtEffectiveCapacity = New Landevel.UI.XpTextBoxFilter
        Me.lblEffectiveCapacity = New System.Windows.Forms.Label
        Me.lblOverloaded = New System.Windows.Forms.Label
        Me.lblOvertime = New System.Windows.Forms.Label
        Me.txtOvertime = New Landevel.UI.XpTextBoxFilter
        Me.txtOverloaded = New Landevel.UI.XpTextBoxFilter
        Me.chkOutsourced = New Landevel.UI.XpCheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.pnlOuterSub.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        resources.ApplyResources(Me.txtName, "txtName")
        '
        'lblName
        '
        resources.ApplyResources(Me.lblName, "lblName")
        '
        'pnlOuterSub
        '
        Me.pnlOuterSub.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.pnlOuterSub, "pnlOuterSub")
        '
        'cmbUnderView
        '
        resources.ApplyResources(Me.cmbUnderView, "cmbUnderView")
        '
        'txtDescription
        '
        resources.ApplyResources(Me.txtDescription, "txtDescription")
        Me.txtDescription.Name = "txtDescription"
        Me.ToolTip1.SetToolTip(Me.txtDescription, resources.GetString("txtDescription.ToolTip"))
        '
        'txtWorkCenter
        '
        resources.ApplyResources(Me.txtWorkCenter, "txtWorkCenter")
        Me.txtWorkCenter.Name = "txtWorkCenter"
        Me.ToolTip1.SetToolTip(Me.txtWorkCenter, resources.GetString("txtWorkCenter.ToolTip"))
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.txtEffectiveCapacity, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblEffectiveCapacity, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOverloaded, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOvertime, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtOvertime, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtOverloaded, 1, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'txtStartTime
        '
        resources.ApplyResources(Me.txtStartTime, "txtStartTime")
        Me.txtStartTime.Name = "txtStartTime"
        '
        'txtHrsPerShift
        '
        resources.ApplyResources(Me.txtHrsPerShift, "txtHrsPerShift")
        Me.txtHrsPerShift.Name = "txtHrsPerShift"
        '
        'txtNumberOfShifts
        '
        resources.ApplyResources(Me.txtNumberOfShifts, "txtNumberOfShifts")
        Me.txtNumberOfShifts.Name = "txtNumberOfShifts"
        '
        'lblNumberOfShifts
        '
        resources.ApplyResources(Me.lblNumberOfShifts, "lblNumberOfShifts")
        Me.lblNumberOfShifts.Name = "lblNumberOfShifts"
        '
        'lblHrsPerShift
        '
        resources.ApplyResources(Me.lblHrsPerShift, "lblHrsPerShift")
        Me.lblHrsPerShift.Name = "lblHrsPerShift"
        '
        'lblStartTime
        '
        resources.ApplyResources(Me.lblStartTime, "lblStartTime")
        Me.lblStartTime.Name = "lblStartTime"
        '
        'txtEffectiveCapacity
        '
        resources.ApplyResources(Me.txtEffectiveCapacity, "txtEffectiveCapacity")
        Me.txtEffectiveCapacity.Name = "txtEffectiveCapacity"
        '
        'lblEffectiveCapacity
        '
        resources.ApplyResources(Me.lblEffectiveCapacity, "lblEffectiveCapacity")
        Me.lblEffectiveCapacity.Name = "lblEffectiveCapacity"
        '
        'lblOverloaded
        '
        resources.ApplyResources(Me.lblOverloaded, "lblOverloaded")
        Me.lblOverloaded.Name = "lblOverloaded"
        '
        'lblOvertime
        '
        resources.ApplyResources(Me.lblOvertime, "lblOvertime")
        Me.lblOvertime.Name = "lblOvertime"
        '
        'txtOvertime
        '
        resources.ApplyResources(Me.txtOvertime, "txtOvertime")
        Me.txtOvertime.Name = "txtOvertime"
        '
        'txtOverloaded
        '
        resources.ApplyResources(Me.txtOverloaded, "txtOverloaded")
        Me.txtOverloaded.Name = "txtOverloaded"
        '
        'chkOutsourced
        '
        resources.ApplyResources(Me.chkOutsourced, "chkOutsourced")
        Me.chkOutsourced.Name = "chkOutsourced"
        Me.chkOutsourced.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.grd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grd.Name = "grd"
        Me.Panel1.Controls.Add(Me.grd)
        Me.Panel1.Name = "Panel1"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWorkCenter, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkOutsourced, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 2, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.txtStartTime, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtHrsPerShift, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtNumberOfShifts, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblNumberOfShifts, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblHrsPerShift, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblStartTime, 0, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'frmWorkCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        resources.ApplyResources(Me, "$this")
        Me.Name = "frmWorkCenter"
        Me.cmbUnderView.Items.AddRange(New Object() {resources.GetString("cmbUnderView.Items"), resources.GetString("cmbUnderView.Items1")})
        Me.pnlOuterSub.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
    Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtWorkCenter As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents txtEffectiveCapacity As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblEffectiveCapacity As System.Windows.Forms.Label
    Friend WithEvents lblOverloaded As System.Windows.Forms.Label
    Friend WithEvents lblOvertime As System.Windows.Forms.Label
    Private WithEvents txtOvertime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtOverloaded As Landevel.UI.XpTextBoxFilter
    Friend WithEvents chkOutsourced As Landevel.UI.XpCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents txtStartTime As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtHrsPerShift As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtNumberOfShifts As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblNumberOfShifts As System.Windows.Forms.Label
    Friend WithEvents lblHrsPerShift As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
#End Region
End Class
