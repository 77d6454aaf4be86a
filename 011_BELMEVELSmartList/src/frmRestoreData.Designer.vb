<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestoreData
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRestoreData))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.barRestore = New DevExpress.XtraBars.BarButtonItem
        Me.barRestoreAll = New DevExpress.XtraBars.BarButtonItem
        Me.barClose = New DevExpress.XtraBars.BarButtonItem
        Me.barExpand = New DevExpress.XtraBars.BarButtonItem
        Me.barClear = New DevExpress.XtraBars.BarButtonItem
        Me.barClearAll = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cmbRestoreType = New Landevel.UI.XpComboBox2
        Me.Label1 = New System.Windows.Forms.Label
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRestoreType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowMoveBarOnToolbar = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Microsoft.VisualBasic.GlobalImageList.ImageList_smart
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barRestore, Me.barRestoreAll, Me.barClear, Me.barClose, Me.barExpand, Me.barClearAll})
        Me.BarManager1.MaxItemId = 6
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 2"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barRestore, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barRestoreAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barClear, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barClearAll), New DevExpress.XtraBars.LinkPersistInfo(Me.barClose)})
        Me.Bar2.Text = "Custom 2"
        '
        'barRestore
        '
        Me.barRestore.Caption = "Restore"
        Me.barRestore.Hint = "Restore"
        Me.barRestore.Id = 0
        Me.barRestore.ImageIndex = 53
        Me.barRestore.Name = "barRestore"
        '
        'barRestoreAll
        '
        Me.barRestoreAll.Caption = "Restore All"
        Me.barRestoreAll.Hint = "Restore All"
        Me.barRestoreAll.Id = 1
        Me.barRestoreAll.ImageIndex = 54
        Me.barRestoreAll.Name = "barRestoreAll"
        '
        'barClose
        '
        Me.barClose.Caption = "Close"
        Me.barClose.Id = 3
        Me.barClose.ImageIndex = 26
        Me.barClose.Name = "barClose"
        '
        'barExpand
        '
        Me.barExpand.Caption = "Expand"
        Me.barExpand.Id = 4
        Me.barExpand.Name = "barExpand"
        '
        'barClear
        '
        Me.barClear.Caption = "Clear"
        Me.barClear.Hint = "Clear"
        Me.barClear.Id = 2
        Me.barClear.ImageIndex = 62
        Me.barClear.Name = "barClear"
        '
        'barClearAll
        '
        Me.barClearAll.Caption = "Clear All"
        Me.barClearAll.Id = 5
        Me.barClearAll.ImageIndex = 61
        Me.barClearAll.Name = "barClearAll"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(729, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 465)
        Me.barDockControlBottom.Size = New System.Drawing.Size(729, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 434)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(729, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 434)
        '
        'BarAndDockingController1
        '
        '
        'PanelControl1
        '
        Me.PanelControl1.AllowFocused = True
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseForeColor = True
        Me.PanelControl1.AutoSize = True
        Me.PanelControl1.Controls.Add(Me.cmbRestoreType)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 31)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(729, 28)
        Me.PanelControl1.TabIndex = 1
        '
        'cmbRestoreType
        '
        Me.cmbRestoreType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmbRestoreType.Location = New System.Drawing.Point(80, 2)
        Me.cmbRestoreType.Name = "cmbRestoreType"
        Me.cmbRestoreType.Properties.AccessibleName = ""
        Me.cmbRestoreType.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.cmbRestoreType.Properties.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmbRestoreType.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.cmbRestoreType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRestoreType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbRestoreType.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmbRestoreType.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Default
        Me.cmbRestoreType.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Default
        Me.cmbRestoreType.Size = New System.Drawing.Size(200, 26)
        Me.cmbRestoreType.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Restore:"
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 59)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(729, 406)
        Me.grd.TabIndex = 2
        Me.grd.Tag = ""
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.GroupCount = 1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'frmRestoreData
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.ClientSize = New System.Drawing.Size(729, 465)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = Global.BELMEVEL.SmartList.My.Resources.Resources.restore
        Me.Name = "frmRestoreData"
        Me.Text = "Restore Data"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbRestoreType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbRestoreType As Landevel.UI.XpComboBox2
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents barRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barRestoreAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barExpand As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barClear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barClearAll As DevExpress.XtraBars.BarButtonItem
End Class
