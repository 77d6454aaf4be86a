<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayCalender
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents sControl As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents dtNavigator As DevExpress.XtraScheduler.DateNavigator
    Private WithEvents sStorage As DevExpress.XtraScheduler.SchedulerStorage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidayCalender))
        Me.sControl = New DevExpress.XtraScheduler.SchedulerControl
        Me.dtNavigator = New DevExpress.XtraScheduler.DateNavigator
        Me.sStorage = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.pnlHoliday = New System.Windows.Forms.Panel
        Me.pnlEdit = New DevExpress.XtraEditors.PanelControl
        Me.chkPaidHoliday = New Landevel.UI.XpCheckBox2
        Me.txtNoOfDays = New Landevel.UI.XpTextBox2
        Me.txtHoliday = New Landevel.UI.XpTextBox2
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblDate = New System.Windows.Forms.Label
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
        Me.pnlDelete = New DevExpress.XtraEditors.PanelControl
        Me.btnDelete = New Landevel.UI.XpButton2
        Me.btnClose = New DORLEVIA.ToolbarButtonXP
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pnlEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEdit.SuspendLayout()
        CType(Me.chkPaidHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.pnlDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'sControl
        '
        Me.sControl.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.sControl.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sControl.Location = New System.Drawing.Point(8, 3)
        Me.sControl.MenuManager = Nothing
        Me.sControl.Name = "sControl"
        Me.sControl.Size = New System.Drawing.Size(544, 249)
        Me.sControl.Start = New Date(2009, 7, 29, 0, 0, 0, 0)
        Me.sControl.Storage = Me.sStorage
        Me.sControl.TabIndex = 0
        Me.sControl.Text = "Holiday Calander"
        Me.sControl.Views.TimelineView.VisibleIntervalCount = 365
        Me.sControl.Views.WorkWeekView.CompressWeekend = False
        Me.sControl.Views.WorkWeekView.VisibleIntervalCount = 1
        '
        'dtNavigator
        '
        Me.dtNavigator.Location = New System.Drawing.Point(564, 8)
        Me.dtNavigator.Name = "dtNavigator"
        Me.dtNavigator.SchedulerControl = Me.sControl
        Me.dtNavigator.Size = New System.Drawing.Size(174, 161)
        Me.dtNavigator.TabIndex = 1
        '
        'sStorage
        '
        Me.sStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("cfEmpID", "EmpID"))
        Me.sStorage.Appointments.CustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("cfIsPaidHoliday", "IsPaidHoliday"))
        Me.sStorage.Appointments.Mappings.Description = "Description"
        Me.sStorage.Appointments.Mappings.End = "EndDate"
        Me.sStorage.Appointments.Mappings.Label = "Label"
        Me.sStorage.Appointments.Mappings.Location = "Location"
        Me.sStorage.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.sStorage.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.sStorage.Appointments.Mappings.Start = "StartDate"
        Me.sStorage.Appointments.Mappings.Status = "Status"
        Me.sStorage.Appointments.Mappings.Subject = "Subject"
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(564, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 1)
        Me.Panel1.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(118, 26)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Day/Weekly Off :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pnlHoliday)
        Me.PanelControl1.Controls.Add(Me.pnlEdit)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 298)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(770, 215)
        Me.PanelControl1.TabIndex = 4
        '
        'pnlHoliday
        '
        Me.pnlHoliday.AutoScroll = True
        Me.pnlHoliday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHoliday.Location = New System.Drawing.Point(2, 30)
        Me.pnlHoliday.Name = "pnlHoliday"
        Me.pnlHoliday.Size = New System.Drawing.Size(547, 181)
        Me.pnlHoliday.TabIndex = 4
        '
        'pnlEdit
        '
        Me.pnlEdit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlEdit.Appearance.Options.UseBackColor = True
        Me.pnlEdit.Controls.Add(Me.chkPaidHoliday)
        Me.pnlEdit.Controls.Add(Me.txtNoOfDays)
        Me.pnlEdit.Controls.Add(Me.txtHoliday)
        Me.pnlEdit.Controls.Add(Me.Label8)
        Me.pnlEdit.Controls.Add(Me.Label9)
        Me.pnlEdit.Location = New System.Drawing.Point(554, 30)
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(213, 108)
        Me.pnlEdit.TabIndex = 3
        '
        'chkPaidHoliday
        '
        Me.chkPaidHoliday.EditValue = True
        Me.chkPaidHoliday.Location = New System.Drawing.Point(17, 78)
        Me.chkPaidHoliday.Name = "chkPaidHoliday"
        Me.chkPaidHoliday.Properties.ImageIndex = 1
        Me.chkPaidHoliday.Properties.ImageList = Me.sControl.SmallImages
        Me.chkPaidHoliday.Properties.Caption = "Paid Holiday"
        Me.chkPaidHoliday.Size = New System.Drawing.Size(158, 20)
        Me.chkPaidHoliday.TabIndex = 4
        '
        'txtNoOfDays
        '
        Me.txtNoOfDays.Location = New System.Drawing.Point(108, 50)
        Me.txtNoOfDays.Name = "txtNoOfDays"
        Me.txtNoOfDays.Properties.ReadOnly = True
        Me.txtNoOfDays.Size = New System.Drawing.Size(91, 21)
        Me.txtNoOfDays.TabIndex = 3
        '
        'txtHoliday
        '
        Me.txtHoliday.Location = New System.Drawing.Point(108, 26)
        Me.txtHoliday.Name = "txtHoliday"
        Me.txtHoliday.Properties.MaxLength = 20
        Me.txtHoliday.Size = New System.Drawing.Size(91, 21)
        Me.txtHoliday.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(15, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "No. Of Days :"
        '
        'Label9
        '
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(15, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Description :"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(29, 298)
        Me.PanelControl2.TabIndex = 5
        '
        'lblDate
        '
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblDate.AutoEllipsis = True
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDate.Location = New System.Drawing.Point(2, 2)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(20, 4, 0, 3)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(25, 294)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "D E S I G N A T I O N"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(5, 298)
        Me.SplitterControl1.SplitPosition = 574
        Me.SplitterControl1.TabIndex = 52
        '
        'pnlDelete
        '
        Me.pnlDelete.Controls.Add(Me.btnDelete)
        Me.pnlDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDelete.Location = New System.Drawing.Point(29, 0)
        Me.pnlDelete.Name = "pnlDelete"
        Me.pnlDelete.Size = New System.Drawing.Size(46, 298)
        Me.pnlDelete.TabIndex = 53
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.MenuText
        Me.btnDelete.CausesValidation = False
        Me.btnDelete.ForeColor = System.Drawing.Color.Transparent
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.ImageIndex = 0
        Me.btnDelete.Location = New System.Drawing.Point(8, 138)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Properties.ImageShowMode = Landevel.UI.XpButtonImageShowMode.GlowAndMouseClick
        Me.btnDelete.Size = New System.Drawing.Size(30, 21)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Tag = "19"
        Me.btnDelete.Text = "Delete"
        '
        'btnClose
        '
        Me.btnClose.DrawOrder = -1
        Me.btnClose.ImageIndex = -1
        Me.btnClose.Location = New System.Drawing.Point(741, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.OffsetX = 0
        Me.btnClose.OffsetY = 0
        Me.btnClose.ShowToolTips = True
        Me.btnClose.Size = New System.Drawing.Size(14, 14)
        Me.btnClose.TabIndex = 54
        Me.btnClose.TipText = "Close"
        Me.btnClose.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmHolidayCalender
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Appearance.Options.UseBackColor = True
        Me.ClientSize = New System.Drawing.Size(770, 513)
        Me.Controls.Add(Me.pnlDelete)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.dtNavigator)
        Me.Controls.Add(Me.sControl)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmHolidayCalender"
        Me.Text = "Holiday Calender"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pnlEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEdit.ResumeLayout(False)
        CType(Me.chkPaidHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.pnlDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDelete.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlHoliday As System.Windows.Forms.Panel
    Friend WithEvents pnlEdit As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkPaidHoliday As Landevel.UI.XpCheckBox2
    Friend WithEvents txtNoOfDays As Landevel.UI.XpTextBox2
    Friend WithEvents txtHoliday As Landevel.UI.XpTextBox2
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents pnlDelete As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnDelete As Landevel.UI.XpButton2
    Private WithEvents btnClose As DORLEVIA.ToolbarButtonXP
End Class
