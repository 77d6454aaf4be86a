<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResourceCalendar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.sc = New DevExpress.XtraScheduler.SchedulerControl
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpDate = New Landevel.UI.XpDateTimePicker2
        Me.btnClose = New DORLEVIA.ToolbarButtonXP
        Me.SuspendLayout()
        '
        'sc
        '
        Me.sc.Name = "sc"
        '
        'PanelControl1
        '
        Me.PanelControl1.Name = "PanelControl1"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        '
        'dtpDate
        '
        Me.dtpDate.Name = "dtpDate"
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        '
        'frmResourceCalendar
        '
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.sc)
        Me.Name = "frmResourceCalendar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sc As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents btnClose As DORLEVIA.ToolbarButtonXP
End Class
